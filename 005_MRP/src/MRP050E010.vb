' Exports records to a multi-sheet Excel workbook built from a template, with one sheet per
' ENUM_SHEET value, filled again for every LORRIRIA_CH row picked into MTW_SEARCH_WORK. exeExcel
' calls getAllSqlData, which first fills that work table through setWork and then runs one query
' per sheet into dtData. exeExcel then loops over the CH rows, rebuilding the sheets and calling
' setSheetAll, which filters each table to the row's key and writes a getAllHeaderAry header above
' the data. getAllSqlData must run first because the ASST1, ASST2 and INSPECT headers come from
' the Header array it fills. Printing covers every CH row; preview stops after the first.
Imports TELREMEX
Imports BRIVIVEL


Public Class MRP050E010
    Inherits MRP000E010

#Region "Define"
    ''' <summary>
    ''' Sheet kinds in processing order, values 0 to 19. Each value is used directly as an index
    ''' into dtData and into SheetName, so a member added here must be added at the same position in
    ''' SheetName, or a sheet would receive another sheet's table. getAllSqlData and setSheetAll
    ''' both walk the members through Enum.GetValues, so both follow this order, and exeExcel reads
    ''' the CH table by this index as well.
    ''' </summary>
    Private Enum ENUM_SHEET As Byte
        BASIC = 0
        DATH
        HSP
        CH
        WARD
        DOCTOR
        MED_COST
        OTHER_DEPT
        ASST1
        ASST2
        DISEASE
        OPE
        OPE_DOCTOR
        CARE
        TEST
        CB
        CB_CHILD
        PATH
        EMERGENCY
        INSPECT
    End Enum

    'ログに出力するクラス名の定義
    Private Const CST_LOG_CLASS As String = "科歴情報一覧（Excel）"

    'シートの定義
    Private Const CST_AST1_COL_CNT As Integer = 132 '検査,放射線,治療,指導における内容
    ''' <summary>
    ''' Width of the OTHER_DEPT sheet. getAllSqlData selects OTHER_DEPT01 to OTHER_DEPT52 from this
    ''' value, and getAllHeaderAry looks up a header name for each code '01' to '52' from the same
    ''' value. Changing it widens or narrows data and header together, provided LORRIRIA_OTHER_DEPT
    ''' has the matching numbered columns.
    ''' </summary>
    Private Const CST_DEPT_COL_CNT As Integer = 52 '20～70の項目数
    ''' <summary>
    ''' Width of the MED_COST sheet. The query builds MED_COST01 to MED_COST45 from this value, and
    ''' getAllHeaderAry runs one lookup per MED_COST_CD in the same range. Both sides therefore stay
    ''' at 45 entries plus the three key columns.
    ''' </summary>
    Private Const CST_MED_COL_CNT As Integer = 45 '30-30+00-15の項目数

#End Region

#Region "Field"
    '呼び出し元から参照される値
    Private pMakeWork As Boolean = False
    ''' <summary>
    ''' Key used by setWork only when no grid is held. It is set together with pHspNo and pChNo by
    ''' the second constructor and passed to clsMakeWork.setSearchWork as one patient, stay and CH
    ''' selection.
    ''' </summary>
    Private pPatientNo As String = Nothing
    Private pHspNo As Integer
    Private pChNo As Integer

    ''' <summary>
    ''' One result table per sheet, indexed by ENUM_SHEET. getAllSqlData replaces every slot on each
    ''' run; setSheetAll filters these tables per CH row, and exeExcel loops over the CH slot. The
    ''' array has 21 slots (0 to 20) while the enum uses 0 to 19.
    ''' </summary>
    Private dtData(20) As DataTable

    ''' <summary>
    ''' Header text for the three sheets whose columns come from master tables: index 0 is ASST1, 1
    ''' is ASST2 and 2 is INSPECT. Every entry starts with a comma (",name,name"), so
    ''' getAllHeaderAry can append it directly after the fixed key headers. getAllSqlData rebuilds
    ''' the entries on every call.
    ''' </summary>
    Private Header() As String
    ''' <summary>
    ''' Select-list fragments paired with Header by index. Each fragment adds exactly as many
    ''' columns as its Header entry adds names, which keeps the header row and the data columns
    ''' aligned when setSheetAll writes both at the width of the table.
    ''' </summary>
    Private ItemNM() As String
    ''' <summary>
    ''' True prints the chosen sheet once for each exported CH row; False makes Excel visible for
    ''' preview after the first row has been written.
    ''' </summary>
    Private pPrint As Boolean = False
    Private pTitle As String = Nothing

    ''' <summary>
    ''' Template sheet names in ENUM_SHEET order, so the order must match the enum member by member.
    ''' exeExcel checks that the template file contains these names before any query runs, and
    ''' setSheetAll picks each target sheet by SheetName(itm).
    ''' </summary>
    Protected SheetName() As String = {"基本情報", "死亡情報", "入退院情報", "科歴情報", "病棟情報", "医師情報", "医療費情報", "対診科情報", _
                                     "補足項目１情報", "補足項目２情報", "病名情報", "手術情報", "手術医師情報", "治療処置情報", "検査情報", _
                                     "分娩情報", "分娩児情報", "パス情報", "救命救急情報", "監査情報"}

#End Region

#Region "Public Function"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pForm">呼び出し元フォーム</param>
    ''' <param name="pDgv">対象データグリッドビュー</param>
    ''' <param name="pTitle">タイトル(イベント名)</param>
    ''' <remarks></remarks> 
    Public Sub New(ByVal pForm As frmBase, ByVal pPrint As Boolean, ByVal pDgv As DataGridView, ByVal pTitle As String, ByVal pPrivacy As Boolean, pMakeWork As Boolean)
        ' Grid-driven export. setWork rebuilds the work table from the rows of pDgv only when
        ' pMakeWork is True. When it is False, getAllSqlData skips setWork and queries whatever
        ' MTW_SEARCH_WORK rows are already stored under this host name.
        MyBase.New(pForm, pDgv, Nothing, Nothing, Nothing, pPrivacy)

        ' Stores the arguments in the fields read later. exeExcel reads pForm and pPrint,
        ' getAllSqlData reads pMakeWork, and setWork reads pDgv to decide where the work rows come
        ' from.
        Me.pForm = pForm
        Me.pPrint = pPrint
        Me.pDgv = pDgv
        Me.pTitle = pTitle
        Me.pPrivacy = pPrivacy
        Me.pMakeWork = pMakeWork

    End Sub

    '基本データが存在しない場合
    Public Sub New(ByVal pForm As frmBase, ByVal pPrint As Boolean,
                   ByVal pTitle As String, ByVal pPrivacy As Boolean,
                   ByVal pPatientNo As String, ByVal pHspNo As Integer, _
                   ByVal pChNo As Integer)
        ' Single-record export. No grid is passed to the base class, and the patient, stay and CH
        ' numbers stored below become the only selection.
        MyBase.New(pForm, Nothing, Nothing, Nothing, Nothing, pPrivacy)

        Me.pForm = pForm
        Me.pPrint = pPrint
        Me.pTitle = pTitle
        Me.pPrivacy = pPrivacy
        Me.pPatientNo = pPatientNo
        Me.pHspNo = pHspNo
        Me.pChNo = pChNo
        ' These two names refer to fields, because this constructor has no parameters called pDgv
        ' or pMakeWork. Clearing pDgv sends setWork down its key-based branch, and setting
        ' pMakeWork to True makes getAllSqlData always rebuild the work table from the three
        ' stored numbers before querying.
        pDgv = Nothing
        pMakeWork = True

    End Sub
    ''' <summary>
    ''' Fills dtData with one table per sheet. Each pass of the loop composes sqlTable for one
    ''' sheet, binds the shared parameters and executes into a fresh table. The dynamic sheets also
    ''' fill Header and ItemNM as a side effect. The function returns True once all sheets have been
    ''' queried; any exception is rethrown to exeExcel.
    ''' </summary>
    Private Function getAllSqlData() As Boolean

        ' Debug-level trace entry. Every method in this class opens with the same call, passing
        ' its own method name and the CST_LOG_CLASS label.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
                        "getAllSqlData", "診療情報管理", CST_LOG_CLASS, "各情報データを取得 START")

        ' sSQLJoin is shared by the ASST2 and INSPECT branches and is not reset at the end of a
        ' pass, unlike sSQL.
        Dim sqlTable As String = Nothing
        Dim sSQLJoin As String = Nothing


        Try

            ' The arrays are reset to three empty slots on every call, so the ASST1, ASST2 and
            ' INSPECT fragments are rebuilt instead of being appended to those of an earlier run.
            ' Appending starts from Nothing, which VB string concatenation treats as an empty
            ' string.
            ReDim Header(2)
            ReDim ItemNM(2)

            ' One connection serves the whole run. setWork writes the work rows on it, every sheet
            ' query below reads them on it, and it is disposed at End Using.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
            With db

                Dim sSQL As String = Nothing

                ' The work table is rebuilt before any query, because every query below reads only
                ' the MTW_SEARCH_WORK rows whose HOST_NM equals clsConst.CST_HOST_NM.
                If pMakeWork = True Then

                    Call setWork(db, pDgv, clsMakeWork.ENUM_SEARCH_WORK_KEY.AUTO)
                End If

                ' Each branch of the Select only composes sqlTable; the dynamic sheets also extend
                ' Header and ItemNM. Binding parameters and executing are shared code after the
                ' Select, so a new sheet needs only a new branch here and a new header in
                ' getAllHeaderAry.
                For Each itm As ENUM_SHEET In [Enum].GetValues(GetType(ENUM_SHEET))

                    Select Case itm
                        ' Dates throughout are written as RTRIM(CONVERT(char, x, 111)). SQL Server
                        ' style 111 gives year/month/day separated by slashes, and CONVERT to char
                        ' without a length pads to 30 characters, which RTRIM removes. The sheets
                        ' therefore get fixed text dates instead of date values.
                        Case ENUM_SHEET.BASIC '基本情報
                            ' One row per patient. The work rows are grouped by PATIENT_NO first,
                            ' because a patient can have several work rows and a direct join would
                            ' repeat the patient. Code columns are resolved through LEFT JOINs, so
                            ' a missing master entry leaves a blank cell instead of dropping the
                            ' patient. The CHK-style CASE columns map 1 to @CHK_NM_ON and 0 to
                            ' @CHK_NM_OFF; any other value gives NULL.
                            sqlTable = "SELECT  " _
                                & "b.PATIENT_NO," _
                                & "b.PATIENT_NM," _
                                & "b.PATIENT_KNM," _
                                & "XTM_GENDER.GENDER_NM, " _
                                & "RTRIM(CONVERT(char, b.BIRTH_DT , 111)) ," _
                                & "MTM_BLOODTYPE.BLOODTYPE_NM," _
                                & "MTM_RH.RH_NM," _
                                & "CASE b.BLOOD_TRAN_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS BLOOD_TRAN_CHK," _
                                & "b.RELATION_PATIENT_NO," _
                                & "b.REMARKS," _
                                & "MTM_SMOKING_CHK.SMOKING_CHK_NM," _
                                & "b.SMOKING_START_AGE," _
                                & "b.SMOKING_END_AGE," _
                                & "b.SMOKING_COUNT," _
                                & "b.SMOKING_AGE," _
                                & "CASE b.DRINKING_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS DRINKING_CHK," _
                                & "CASE b.PREGNANCY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS PREGNANCY_CHK," _
                                & "b.PREGNANCY_COUNT," _
                                & "CASE b.CB_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CB_CHK," _
                                & "b.CB_COUNT," _
                                & "b.MENARCHE_AGE," _
                                & "b.MENOPAUSE_AGE, " _
                                & "RTRIM(CONVERT(char, b.FIRSTHSPVST_DT , 111))  AS FIRSTHSPVST_DT, " _
                                & "RTRIM(CONVERT(char, b.LASTHSPVST_DT , 111))  AS LASTHSPVST_DT," _
                                & "MTM_DEPT.DEPT_NM," _
                                & "MTM_DEPT.DEPT_RNM, " _
                                & "RTRIM(CONVERT(char, b.LASTLEFTHSP_DT , 111))  AS LASTLEFTHSP_DT," _
                                & "MTM_NATIONALITY.NATIONALITY_NM," _
                                & "MTM_NATIONALITY.NATIONALITY_RNM," _
                                & "MTM_PREFECTURE.PREFECTURE_NM," _
                                & "b.DOMICILE_ADDRESS," _
                                & "b.CONTACT_PATIENT_NM," _
                                & "b.CONTACT_ZIP_CD," _
                                & "b.CONTACT_ADDRESS," _
                                & "b.CONTACT_TELNUMBER," _
                                & "MTM_RELATION.RELATION_NM," _
                                & "MTM_RELATION.RELATION_RNM" _
                                & " FROM ( SELECT PATIENT_NO  " _
                                & " FROM MTW_SEARCH_WORK " _
                                & " WHERE HOST_NM = @HOST_NM " _
                                & " GROUP BY PATIENT_NO ) AS w" _
                                & " INNER JOIN QUAVOTEC_BASICINFO AS b " _
                                & "      ON w.PATIENT_NO          = b.PATIENT_NO " _
                                & " LEFT JOIN XTM_GENDER              " _
                                & "      ON b.GENDER_CD           = XTM_GENDER.GENDER_CD " _
                                & " LEFT JOIN MTM_BLOODTYPE           " _
                                & "      ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD " _
                                & " LEFT JOIN MTM_RH                  " _
                                & "      ON b.RH_CD               = MTM_RH.RH_CD " _
                                & " LEFT JOIN MTM_SMOKING_CHK         " _
                                & "      ON b.SMOKING_CHK         = MTM_SMOKING_CHK.SMOKING_CHK_CD " _
                                & " LEFT JOIN MTM_DEPT                " _
                                & "      ON b.LASTDEPT_CD         = MTM_DEPT.DEPT_CD " _
                                & " LEFT JOIN MTM_NATIONALITY         " _
                                & "      ON b.NATIONALITY_CD		 = MTM_NATIONALITY.NATIONALITY_CD " _
                                & " LEFT JOIN MTM_PREFECTURE          " _
                                & "      ON b.DOMICILE_ADDRESS_CD = MTM_PREFECTURE.PREFECTURE_CD " _
                                & " LEFT JOIN MTM_RELATION            " _
                                & "      ON b.CONTACT_RELATION    = MTM_RELATION.RELATION_CD"

                        ' Death data per patient, also grouped from the work rows. d1 and d2
                        ' attach the patient's disease rows whose DEATH_DISEASE_FLG or
                        ' DIRECT_DEATH_DISEASE_FLG equals @FLG_ON, which is bound to -1. If
                        ' several disease rows carry the same flag, the death row is repeated once
                        ' for each match. setSheetAll writes this table only for CH rows whose
                        ' FIXED_CD is 3.
                        Case ENUM_SHEET.DATH
                            sqlTable = "SELECT  " _
                                & "d.PATIENT_NO," _
                                & "MTM_DEATH_LCT.DEATH_LCT_NM," _
                                & "MTM_DEATH_LCT.DEATH_LCT_RNM," _
                                & "d.DEATH_LCT, " _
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
                                & "d1.ICD10_CD," _
                                & "d1.DISEASE," _
                                & "d2.ICD10_CD," _
                                & "d2.DISEASE," _
                                & "d.DEATH_DISEASE1_CD," _
                                & "d.DEATH_DISEASE1," _
                                & "d.DEATH_DISEASE2_CD," _
                                & "d.DEATH_DISEASE2," _
                                & "d.DEATH_REMARKS" _
                                 & " FROM ( SELECT PATIENT_NO  " _
                                 & " FROM MTW_SEARCH_WORK " _
                                 & " WHERE HOST_NM = @HOST_NM " _
                                 & " GROUP BY PATIENT_NO ) AS w " _
                                & " INNER JOIN LORRIRIA_DEATH     AS d " _
                                & "                          ON w.PATIENT_NO                   =  d.PATIENT_NO " _
                                & " LEFT JOIN MTM_DEATH_LCT" _
                                & "							   ON d.DEATH_LCT_CD			    = MTM_DEATH_LCT.DEATH_LCT_CD " _
                                & " LEFT JOIN MTM_DEATH_DIV                             " _
                                & "                          ON d.DEATH_DIV                    = MTM_DEATH_DIV.DEATH_DIV_CD " _
                                & " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV                   " _
                                & "                          ON d.AFTER_OPE_DEATH_DIV          = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD " _
                                & " LEFT JOIN LORRIRIA_DISEASE   AS d1                       " _
                                & "                          ON w.PATIENT_NO                   = d1.PATIENT_NO " _
                                & "                              AND @FLG_ON = d1.DEATH_DISEASE_FLG " _
                                & " LEFT JOIN LORRIRIA_DISEASE   AS d2                       " _
                                & "                          ON w.PATIENT_NO                   = d2.PATIENT_NO " _
                                & "                              AND @FLG_ON = d2.DIRECT_DEATH_DISEASE_FLG"

                        ' One row per stay: the work rows are grouped by PATIENT_NO and
                        ' HSP_HISTORY_NO. Besides the stay's own columns, the query places up to
                        ' five qualifying LORRIRIA_CH rows side by side as c1 to c5, each giving a
                        ' department name, its short name and a start date.
                        Case ENUM_SHEET.HSP  '入退院情報


                            ' Each cN subquery numbers, per patient and stay and in CH_NO order,
                            ' the LORRIRIA_CH rows whose start route has FIXED_CD =
                            ' @FIXED_DEPT_CHANGE_HSP or whose end route has FIXED_CD =
                            ' @FIXED_DEPT_CHANGE_OUT, and cN keeps row N. Example: if CH_NO 1, 3
                            ' and 4 qualify, c1, c2 and c3 take those rows and c4 and c5 stay
                            ' NULL; a sixth qualifying row is not shown. H_FREE1 to H_FREE6
                            ' resolve the free items with ITEM_CD '001' to '006', in the order of
                            ' the six header pairs.
                            sqlTable = "SELECT  " _
                                & "h.PATIENT_NO," _
                                & "h.HSP_HISTORY_NO," _
                                & "h.BYOREKI_NO," _
                                & "H_DEPT.DEPT_NM," _
                                & "H_DEPT.DEPT_RNM," _
                                & "H_WARD.WARD_NM," _
                                & "H_WARD.WARD_RNM," _
                                & "H_STAFF.STAFF_NM, " _
                                & "RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT," _
                                & "h.HSP_TIME," _
                                & "h.HSP_AGE," _
                                & "h.HSP_MONTH_AGE," _
                                & "h.HSP_DAY_AGE," _
                                & "H_CNL.HSP_CNL_NM," _
                                & "H_CNL.HSP_CNL_RNM," _
                                & "MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_NM," _
                                & "CASE h.TIME_OUT_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS TIME_OUT_FLG_NM," _
                                & "CASE h.TAKE_AMBULANCE_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS TAKE_AMBULANCE_CHK_NM,MTM_HSP_AIM.HSP_AIM_NM,MTM_HSP_AIM.HSP_AIM_RNM," _
                                & " RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT," _
                                & "h.OUT_HSP_TIME," _
                                & "h.OUT_HSP_AGE," _
                                & "h.OUT_HSP_MONTH_AGE," _
                                & "h.OUT_HSP_DAY_AGE," _
                                & "H_O_CNL.OUT_HSP_CNL_NM," _
                                & "H_O_CNL.OUT_HSP_CNL_RNM," _
                                & "H_OUTCOME.OUT_HSP_OUTCOME_NM," _
                                & "H_OUTCOME.OUT_HSP_OUTCOME_RNM," _
                                & "h.HSP_DAYS," _
                                & "MTM_HSP_FORM.HSP_FORM_NM," _
                                & "MTM_HSP_FORM.HSP_FORM_RNM," _
                                & "h.STATURE," _
                                & "h.WEIGHT," _
                                & "CASE h.READMISSION_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS READMISSION_FLG_NM," _
                                & "MTM_SELF_OTHER_HSP_DIV.SELF_OTHER_HSP_DIV," _
                                & "RTRIM(CONVERT(char, h.LAST_OUT_HSP_DT , 111))  AS LAST_OUT_HSP_DT," _
                                & "CASE h.DISEASE_READMISSION_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DISEASE_READMISSION_FLG_NM, " _
                                & "RTRIM(CONVERT(char, h.SAME_DISEASE_LAST_HSP_DT , 111))  AS SAME_DISEASE_LAST_HSP_DT," _
                                & "h.TOTAL_MED_COST," _
                                & "h.DPC_NO," _
                                & "h.REMARKS," _
                                & "CASE h.CHANGE_DEPT_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CHANGE_DEPT_CHK_NM," _
                                & "CASE h.HOLD_DEPT_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS HOLD_DEPT_CHK_NM," _
                                & "CASE h.CLINICAL_TRIAL_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CLINICAL_TRIAL_CHK_NM," _
                                & "CASE h.HSP_INFECTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS HSP_INFECTION_CHK_NM," _
                                & "H_FREE1.CNT_NM,H_FREE1.CNT_RNM,H_FREE2.CNT_NM,H_FREE2.CNT_RNM,H_FREE3.CNT_NM,H_FREE3.CNT_RNM,H_FREE4.CNT_NM,H_FREE4.CNT_RNM,H_FREE5.CNT_NM,H_FREE5.CNT_RNM,H_FREE6.CNT_NM,H_FREE6.CNT_RNM," _
                                & "c1.DEPT_NM,c1.DEPT_RNM,c1.START_DT," _
                                & "c2.DEPT_NM,c2.DEPT_RNM,c2.START_DT," _
                                & "c3.DEPT_NM,c3.DEPT_RNM,c3.START_DT," _
                                & "c4.DEPT_NM,c4.DEPT_RNM,c4.START_DT," _
                                & "c5.DEPT_NM,c5.DEPT_RNM,c5.START_DT" _
                                & " FROM ( SELECT PATIENT_NO,HSP_HISTORY_NO  " _
                                & " FROM MTW_SEARCH_WORK " _
                                & " WHERE HOST_NM = @HOST_NM " _
                                & " GROUP BY PATIENT_NO,HSP_HISTORY_NO ) AS w" _
                                & " INNER JOIN LORRIRIA_HSP              AS h " _
                                & "         ON w.PATIENT_NO          = h.PATIENT_NO " _
                                & "            AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO " _
                                & " LEFT JOIN (SELECT  " _
                                & " LORRIRIA_CH.PATIENT_NO," _
                                & "LORRIRIA_CH.HSP_HISTORY_NO," _
                                & "ROW_NUMBER() OVER(PARTITION BY LORRIRIA_CH.PATIENT_NO,LORRIRIA_CH.HSP_HISTORY_NO ORDER BY LORRIRIA_CH.CH_NO ) AS ROW_NO," _
                                & "DEPT_NM,DEPT_RNM, RTRIM(CONVERT(char, START_DT , 111))  AS START_DT" _
                                & " FROM ( SELECT PATIENT_NO,HSP_HISTORY_NO  " _
                                & " FROM MTW_SEARCH_WORK " _
                                & " WHERE HOST_NM = @HOST_NM " _
                                & " GROUP BY PATIENT_NO,HSP_HISTORY_NO ) AS w" _
                                & " INNER JOIN LORRIRIA_CH                   " _
                                & "                                     ON w.PATIENT_NO						= LORRIRIA_CH.PATIENT_NO " _
                                & "                                     AND w.HSP_HISTORY_NO					= LORRIRIA_CH.HSP_HISTORY_NO" _
                                & " INNER JOIN MTM_HSP_CNL              " _
                                & "                                     ON LORRIRIA_CH.START_CNL_CD				= MTM_HSP_CNL.HSP_CNL_CD" _
                                & " LEFT JOIN MTM_OUT_HSP_CNL           " _
                                & "                                     ON LORRIRIA_CH.END_CNL_CD				= MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" _
                                & " LEFT JOIN MTM_DEPT                  " _
                                & "                                     ON LORRIRIA_CH.DEPT_CD					= MTM_DEPT.DEPT_CD" _
                                & " WHERE MTM_HSP_CNL.FIXED_CD			= @FIXED_DEPT_CHANGE_HSP " _
                                & "    OR MTM_OUT_HSP_CNL.FIXED_CD		= @FIXED_DEPT_CHANGE_OUT) " _
                                & "   AS c1                             " _
                                & "         ON w.PATIENT_NO          = c1.PATIENT_NO " _
                                & "            AND w.HSP_HISTORY_NO      = c1.HSP_HISTORY_NO " _
                                & "            AND 1                     = c1.ROW_NO " _
                                & " LEFT JOIN (SELECT  " _
                                & " LORRIRIA_CH.PATIENT_NO," _
                                & "LORRIRIA_CH.HSP_HISTORY_NO," _
                                & "ROW_NUMBER() OVER(PARTITION BY LORRIRIA_CH.PATIENT_NO,LORRIRIA_CH.HSP_HISTORY_NO ORDER BY LORRIRIA_CH.CH_NO ) AS ROW_NO," _
                                & "DEPT_NM,DEPT_RNM, RTRIM(CONVERT(char, START_DT , 111))  AS START_DT" _
                                & " FROM ( SELECT PATIENT_NO,HSP_HISTORY_NO  " _
                                & " FROM MTW_SEARCH_WORK " _
                                & " WHERE HOST_NM = @HOST_NM " _
                                & " GROUP BY PATIENT_NO,HSP_HISTORY_NO ) AS w" _
                                & " INNER JOIN LORRIRIA_CH                   " _
                                & "                                     ON w.PATIENT_NO						= LORRIRIA_CH.PATIENT_NO " _
                                & "                                     AND w.HSP_HISTORY_NO					= LORRIRIA_CH.HSP_HISTORY_NO" _
                                & " INNER JOIN MTM_HSP_CNL              " _
                                & "                                     ON LORRIRIA_CH.START_CNL_CD				= MTM_HSP_CNL.HSP_CNL_CD" _
                                & " LEFT JOIN MTM_OUT_HSP_CNL           " _
                                & "                                     ON LORRIRIA_CH.END_CNL_CD				= MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" _
                                & " LEFT JOIN MTM_DEPT                  " _
                                & "                                     ON LORRIRIA_CH.DEPT_CD					= MTM_DEPT.DEPT_CD" _
                                & " WHERE MTM_HSP_CNL.FIXED_CD			= @FIXED_DEPT_CHANGE_HSP " _
                                & "    OR MTM_OUT_HSP_CNL.FIXED_CD		= @FIXED_DEPT_CHANGE_OUT) " _
                                & "   AS c2                             " _
                                & "         ON w.PATIENT_NO          = c2.PATIENT_NO " _
                                & "            AND w.HSP_HISTORY_NO      = c2.HSP_HISTORY_NO " _
                                & "            AND 2                     = c2.ROW_NO " _
                                & " LEFT JOIN (SELECT  " _
                                & " LORRIRIA_CH.PATIENT_NO," _
                                & "LORRIRIA_CH.HSP_HISTORY_NO," _
                                & "ROW_NUMBER() OVER(PARTITION BY LORRIRIA_CH.PATIENT_NO,LORRIRIA_CH.HSP_HISTORY_NO ORDER BY LORRIRIA_CH.CH_NO ) AS ROW_NO," _
                                & "DEPT_NM,DEPT_RNM, RTRIM(CONVERT(char, START_DT , 111))  AS START_DT" _
                                & " FROM ( SELECT PATIENT_NO,HSP_HISTORY_NO  " _
                                & " FROM MTW_SEARCH_WORK " _
                                & " WHERE HOST_NM = @HOST_NM " _
                                & " GROUP BY PATIENT_NO,HSP_HISTORY_NO ) AS w" _
                                & " INNER JOIN LORRIRIA_CH                   " _
                                & "                                     ON w.PATIENT_NO						= LORRIRIA_CH.PATIENT_NO " _
                                & "                                     AND w.HSP_HISTORY_NO					= LORRIRIA_CH.HSP_HISTORY_NO" _
                                & " INNER JOIN MTM_HSP_CNL              " _
                                & "                                     ON LORRIRIA_CH.START_CNL_CD				= MTM_HSP_CNL.HSP_CNL_CD" _
                                & " LEFT JOIN MTM_OUT_HSP_CNL           " _
                                & "                                     ON LORRIRIA_CH.END_CNL_CD				= MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" _
                                & " LEFT JOIN MTM_DEPT                  " _
                                & "                                     ON LORRIRIA_CH.DEPT_CD					= MTM_DEPT.DEPT_CD" _
                                & " WHERE MTM_HSP_CNL.FIXED_CD			= @FIXED_DEPT_CHANGE_HSP " _
                                & "    OR MTM_OUT_HSP_CNL.FIXED_CD		= @FIXED_DEPT_CHANGE_OUT) " _
                                & "   AS c3                             " _
                                & "         ON w.PATIENT_NO          = c3.PATIENT_NO " _
                                & "            AND w.HSP_HISTORY_NO      = c3.HSP_HISTORY_NO " _
                                & "            AND 3                     = c3.ROW_NO " _
                                & " LEFT JOIN (SELECT  " _
                                & " LORRIRIA_CH.PATIENT_NO," _
                                & "LORRIRIA_CH.HSP_HISTORY_NO," _
                                & "ROW_NUMBER() OVER(PARTITION BY LORRIRIA_CH.PATIENT_NO,LORRIRIA_CH.HSP_HISTORY_NO ORDER BY LORRIRIA_CH.CH_NO ) AS ROW_NO," _
                                & "DEPT_NM,DEPT_RNM, RTRIM(CONVERT(char, START_DT , 111))  AS START_DT" _
                                & " FROM ( SELECT PATIENT_NO,HSP_HISTORY_NO  " _
                                & " FROM MTW_SEARCH_WORK " _
                                & " WHERE HOST_NM = @HOST_NM " _
                                & " GROUP BY PATIENT_NO,HSP_HISTORY_NO ) AS w" _
                                & " INNER JOIN LORRIRIA_CH                   " _
                                & "                                     ON w.PATIENT_NO						= LORRIRIA_CH.PATIENT_NO " _
                                & "                                     AND w.HSP_HISTORY_NO					= LORRIRIA_CH.HSP_HISTORY_NO" _
                                & " INNER JOIN MTM_HSP_CNL              " _
                                & "                                     ON LORRIRIA_CH.START_CNL_CD				= MTM_HSP_CNL.HSP_CNL_CD" _
                                & " LEFT JOIN MTM_OUT_HSP_CNL           " _
                                & "                                     ON LORRIRIA_CH.END_CNL_CD				= MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" _
                                & " LEFT JOIN MTM_DEPT                  " _
                                & "                                     ON LORRIRIA_CH.DEPT_CD					= MTM_DEPT.DEPT_CD" _
                                & " WHERE MTM_HSP_CNL.FIXED_CD			= @FIXED_DEPT_CHANGE_HSP " _
                                & "    OR MTM_OUT_HSP_CNL.FIXED_CD		= @FIXED_DEPT_CHANGE_OUT) " _
                                & "   AS c4                             " _
                                & "         ON w.PATIENT_NO          = c4.PATIENT_NO " _
                                & "            AND w.HSP_HISTORY_NO      = c4.HSP_HISTORY_NO " _
                                & "            AND 4                     = c4.ROW_NO " _
                                & " LEFT JOIN (SELECT  " _
                                & " LORRIRIA_CH.PATIENT_NO," _
                                & "LORRIRIA_CH.HSP_HISTORY_NO," _
                                & "ROW_NUMBER() OVER(PARTITION BY LORRIRIA_CH.PATIENT_NO,LORRIRIA_CH.HSP_HISTORY_NO ORDER BY LORRIRIA_CH.CH_NO ) AS ROW_NO," _
                                & "DEPT_NM,DEPT_RNM, RTRIM(CONVERT(char, START_DT , 111))  AS START_DT" _
                                & " FROM ( SELECT PATIENT_NO,HSP_HISTORY_NO  " _
                                & " FROM MTW_SEARCH_WORK " _
                                & " WHERE HOST_NM = @HOST_NM " _
                                & " GROUP BY PATIENT_NO,HSP_HISTORY_NO ) AS w" _
                                & " INNER JOIN LORRIRIA_CH                   " _
                                & "                                     ON w.PATIENT_NO						= LORRIRIA_CH.PATIENT_NO " _
                                & "                                     AND w.HSP_HISTORY_NO					= LORRIRIA_CH.HSP_HISTORY_NO" _
                                & " INNER JOIN MTM_HSP_CNL              " _
                                & "                                     ON LORRIRIA_CH.START_CNL_CD				= MTM_HSP_CNL.HSP_CNL_CD" _
                                & " LEFT JOIN MTM_OUT_HSP_CNL           " _
                                & "                                     ON LORRIRIA_CH.END_CNL_CD				= MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" _
                                & " LEFT JOIN MTM_DEPT                  " _
                                & "                                     ON LORRIRIA_CH.DEPT_CD					= MTM_DEPT.DEPT_CD" _
                                & " WHERE MTM_HSP_CNL.FIXED_CD			= @FIXED_DEPT_CHANGE_HSP " _
                                & "    OR MTM_OUT_HSP_CNL.FIXED_CD		= @FIXED_DEPT_CHANGE_OUT) " _
                                & "   AS c5                             " _
                                & "         ON w.PATIENT_NO          = c5.PATIENT_NO " _
                                & "            AND w.HSP_HISTORY_NO      = c5.HSP_HISTORY_NO " _
                                & "            AND 5                     = c5.ROW_NO " _
                                & " LEFT JOIN MTM_DEPT             AS H_DEPT    ON h.DEPT_CD             = H_DEPT.DEPT_CD " _
                                & " LEFT JOIN MTM_WARD             AS H_WARD    ON h.WARD_CD			  = H_WARD.WARD_CD " _
                                & " LEFT JOIN XTM_STAFF            AS H_STAFF   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD " _
                                & " LEFT JOIN MTM_HSP_CNL          AS H_CNL     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD " _
                                & " LEFT JOIN MTM_PLAN_EMERGENCY                ON h.PLAN_EMERGENCY_CD   = MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_CD " _
                                & " LEFT JOIN MTM_HSP_AIM                       ON h.HSP_AIM_CD          = MTM_HSP_AIM.HSP_AIM_CD " _
                                & " LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD " _
                                & " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD " _
                                & " LEFT JOIN MTM_SELF_OTHER_HSP_DIV            ON h.LAST_SELF_OTHER_HSP_DIV = MTM_SELF_OTHER_HSP_DIV.SELF_OTHER_HSP_DIV_CD " _
                                & " LEFT JOIN MTM_HSP_FORM			             ON h.HSP_FORM_CD		  = MTM_HSP_FORM.HSP_FORM_CD" _
                                & " LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE1	 ON '001' = H_FREE1.ITEM_CD AND h.HSP_FREEITEM1 = H_FREE1.CNT_CD " _
                                & " LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE2	 ON '002' = H_FREE2.ITEM_CD AND h.HSP_FREEITEM2 = H_FREE2.CNT_CD " _
                                & " LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE3	 ON '003' = H_FREE3.ITEM_CD AND h.HSP_FREEITEM3 = H_FREE3.CNT_CD " _
                                & " LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE4	 ON '004' = H_FREE4.ITEM_CD AND h.HSP_FREEITEM4 = H_FREE4.CNT_CD " _
                                & " LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE5	 ON '005' = H_FREE5.ITEM_CD AND h.HSP_FREEITEM5 = H_FREE5.CNT_CD " _
                                & " LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE6	 ON '006' = H_FREE6.ITEM_CD AND h.HSP_FREEITEM6 = H_FREE6.CNT_CD"

                        ' One row per work row, in OUT_ORDER. This table also drives the export
                        ' loop in exeExcel, which reads PATIENT_NO, HSP_HISTORY_NO, CH_NO and
                        ' FIXED_CD from each row. C_OUTCOME.FIXED_CD is selected only for that
                        ' purpose; setSheetAll removes it before writing, so the CH header has no
                        ' entry for it.
                        Case ENUM_SHEET.CH '科歴情報
                            ' da adds the ICD10 code and name of disease rows whose division has
                            ' MTM_DISEASE_DIV.FIXED_CD = @FIXED_CD, which is bound to 1. FDC
                            ' finds, for a CH whose start route qualifies, the highest earlier
                            ' CH_NO in the same stay whose end route has FIXED_CD =
                            ' @FIXED_DEPT_CHANGE_OUT; its department becomes FR_DEPT. TDC works
                            ' forward the same way, and the lowest later qualifying CH_NO gives
                            ' TO_DEPT. Example: if CH 2 starts by such a route and CH 1 ended by
                            ' one, FR_DEPT is CH 1's department.
                            sqlTable = "SELECT  " _
                                & "c.PATIENT_NO," _
                                & "c.HSP_HISTORY_NO," _
                                & "c.CH_NO," _
                                & "C_OUTCOME.FIXED_CD," _
                                & "CASE c.HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_FLG," _
                                & "CASE c.OUT_HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OUT_HSP_FLG," _
                                & "CASE c.MAIN_DPM_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_DPM_FLG," _
                                & "c.BYOREKI_NO," _
                                & "C_DEPT.DEPT_NM," _
                                & "C_DEPT.DEPT_RNM," _
                                & "FR_DEPT.DEPT_NM," _
                                & "FR_DEPT.DEPT_RNM," _
                                & "TO_DEPT.DEPT_NM," _
                                & "TO_DEPT.DEPT_RNM," _
                                & "C_WARD.WARD_NM," _
                                & "C_WARD.WARD_RNM," _
                                & "C_STAFF.STAFF_NM," _
                                & "c.ZIP_CD AS CH_ZIP_CD," _
                                & "C_AREA.AREA_NM," _
                                & "C_AREA.AREA_RNM," _
                                & "c.ADDRESS_NM," _
                                & "c.TELNUMBER," _
                                & "RTRIM(CONVERT(char, c.START_DT , 111))  AS START_DT," _
                                & "c.START_TIME," _
                                & "c.START_AGE," _
                                & "c.START_MONTH_AGE," _
                                & "c.START_DAY_AGE," _
                                & "C_CNL.HSP_CNL_NM," _
                                & "C_CNL.HSP_CNL_RNM," _
                                & "MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_NM," _
                                & "CASE c.TIME_OUT_FLG  WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS TIME_OUT_FLG_NM," _
                                & "CASE c.TAKE_AMBULANCE_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS TAKE_AMBULANCE_CHK_NM,MTM_HSP_AIM.HSP_AIM_NM,MTM_HSP_AIM.HSP_AIM_RNM," _
                                & "RTRIM(CONVERT(char, c.END_DT , 111))  AS END_DT," _
                                & "c.END_TIME," _
                                & "c.END_AGE," _
                                & "c.END_MONTH_AGE," _
                                & "c.END_DAY_AGE," _
                                & "C_O_CNL.OUT_HSP_CNL_NM," _
                                & "C_O_CNL.OUT_HSP_CNL_RNM," _
                                & "C_OUTCOME.OUT_HSP_OUTCOME_NM," _
                                & "C_OUTCOME.OUT_HSP_OUTCOME_RNM," _
                                & "c.HSP_DAYS," _
                                & "MTM_HSP_FORM.HSP_FORM_NM," _
                                & "MTM_HSP_FORM.HSP_FORM_RNM," _
                                & "c.STATURE," _
                                & "c.WEIGHT," _
                                & "CASE c.READMISSION_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS READMISSION_FLG_NM," _
                                & "MTM_SELF_OTHER_HSP_DIV.SELF_OTHER_HSP_DIV," _
                                & "RTRIM(CONVERT(char, c.LAST_OUT_HSP_DT , 111))  AS LAST_OUT_HSP_DT," _
                                & "CASE c.DISEASE_READMISSION_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DISEASE_READMISSION_FLG_NM, " _
                                & "RTRIM(CONVERT(char, c.SAME_DISEASE_LAST_HSP_DT , 111))  AS SAME_DISEASE_LAST_HSP_DT," _
                                & "c.TOTAL_MED_COST," _
                                & "CASE c.BLOOD_TRAN_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS BLOOD_TRAN_CHK_NM," _
                                & "CASE c.OPE_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS OPE_CHK_NM," _
                                & "CASE c.CLINICAL_TRIAL_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CLINICAL_TRIAL_CHK_NM," _
                                & "CASE c.HSP_INFECTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS HSP_INFECTION_CHK_NM," _
                                & "CASE c.OTHER_DEPT_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS OTHER_DEPT_CHK_NM," _
                                & "RTRIM(CONVERT(char, c.FIRST_DIAGNOSIS_DT , 111))  AS FIRST_DIAGNOSIS_DT," _
                                & "CASE c.INTRODUCTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INTRODUCTION_CHK_NM," _
                                & "c.INTRODUCED_NM," _
                                & "c.INTRODUCED_DOCTOR_NM," _
                                & "c.REFERENCE_NM," _
                                & "c.REFERENCE_DOCTOR_NM," _
                                & "MTM_INFECTION_FLG1.INFECTION_FLG_NM AS INFECTION_FLG_NM1," _
                                & "MTM_INFECTION_FLG2.INFECTION_FLG_NM AS INFECTION_FLG_NM2," _
                                & "MTM_INFECTION_FLG3.INFECTION_FLG_NM AS INFECTION_FLG_NM3," _
                                & "MTM_INFECTION_FLG4.INFECTION_FLG_NM AS INFECTION_FLG_NM4," _
                                & "MTM_INFECTION_FLG5.INFECTION_FLG_NM AS INFECTION_FLG_NM5," _
                                & "MTM_INFECTION_FLG6.INFECTION_FLG_NM AS INFECTION_FLG_NM6," _
                                & "c.OTHER_INFECTION," _
                                & "MTM_ALLERGY1.ALLERGY_NM AS ALLERGY_NM1," _
                                & "MTM_ALLERGY2.ALLERGY_NM AS ALLERGY_NM2," _
                                & "MTM_ALLERGY3.ALLERGY_NM AS ALLERGY_NM3," _
                                & "MTM_ALLERGY4.ALLERGY_NM AS ALLERGY_NM4," _
                                & "MTM_ALLERGY5.ALLERGY_NM AS ALLERGY_NM5," _
                                & "MTM_ALLERGY6.ALLERGY_NM AS ALLERGY_NM6," _
                                & "c.OTHER_ALLERGY," _
                                & "MTM_JOBC.JOB_NM AS JOB_NM_CUR,MTM_JOBC.JOB_RNM AS JOB_RNM_CUR," _
                                & "MTM_JOBP.JOB_NM AS JOB_NM_PAST,MTM_JOBP.JOB_RNM AS JOB_RNM_PAST," _
                                & "c.DPC_CD,c.REMARKS," _
                                & "MTM_INSURANCE1.INSURANCE_NM AS INSURANCE_NM1,MTM_INSURANCE1.INSURANCE_RNM AS INSURANCE_RNM1," _
                                & "MTM_INSURANCE2.INSURANCE_NM AS INSURANCE_NM2,MTM_INSURANCE2.INSURANCE_RNM AS INSURANCE_RNM2," _
                                & "MTM_INSURANCE3.INSURANCE_NM AS INSURANCE_NM3,MTM_INSURANCE3.INSURANCE_RNM AS INSURANCE_RNM3," _
                                & "c.HOUSEHOLDER_NM,MTM_RELATION.RELATION_NM,MTM_RELATION.RELATION_RNM,MTM_LIVE_TOGETHER_STATE.LIVE_TOGETHER_STATE_NM," _
                                & "c.COMMENT," _
                                & "c.CNR_REG_COUNT," _
                                & "c.CNR_REG_EXPECTED_COUNT," _
                                & "MTM_REG_STATUS.REG_STATUS_NM,MTM_REG_STATUS.REG_STATUS_RNM," _
                                & "RTRIM(CONVERT(char, c.REG_FINISHED_DT , 111))  AS REG_FINISHED_DT," _
                                & "C_STAFF_R.STAFF_NM," _
                                & "CASE c.EXCLUDE_STATISTICS_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS EXCLUDE_STATISTICS_FLG_NM," _
                                & "c.DISEASE_COUNT," _
                                & "c.OPE_COUNT," _
                                & "c.CARE_COUNT," _
                                & "c.TEST_COUNT," _
                                & "c.ASST_ITM1_COUNT," _
                                & "c.ASST_ITM2_COUNT," _
                                & "c.CB_COUNT," _
                                & "c.EMERGENCY_COUNT," _
                                & "c.OTHER_DEPT_COUNT," _
                                & "c.MED_COST_COUNT," _
                                & "c.PATH_COUNT," _
                                & "da.ICD10_CD," _
                                & "da.DISEASE" _
                                & " FROM MTW_SEARCH_WORK AS w" _
                                & " INNER JOIN LORRIRIA_CH               AS c " _
                                & "                                 ON w.PATIENT_NO               = c.PATIENT_NO " _
                                & "                                 AND w.HSP_HISTORY_NO           = c.HSP_HISTORY_NO " _
                                & "                                 AND w.CH_NO                    = c.CH_NO " _
                                & " LEFT JOIN ( SELECT dc.PATIENT_NO,dc.HSP_HISTORY_NO,dc.CH_NO,di.ICD10_CD,di.DISEASE " _
                                & " FROM MTW_SEARCH_WORK AS dc " _
                                & "       INNER JOIN LORRIRIA_DISEASE AS di" _
                                & "               ON dc.PATIENT_NO         = di.PATIENT_NO" _
                                & "              AND dc.HSP_HISTORY_NO     = di.HSP_HISTORY_NO" _
                                & "              AND dc.CH_NO              = di.CH_NO" _
                                & "       INNER JOIN MTM_DISEASE_DIV AS dm" _
                                & "               ON di.DISEASE_DIV        = dm.DISEASE_DIV_CD" _
                                & "              AND @FIXED_CD= dm.FIXED_CD" _
                                & " WHERE dc.HOST_NM = @HOST_NM) " _
                                & "  AS da                " _
                                & "                 ON w.PATIENT_NO               = da.PATIENT_NO " _
                                & "                    AND w.HSP_HISTORY_NO           = da.HSP_HISTORY_NO " _
                                & "                    AND w.CH_NO                    = da.CH_NO " _
                                & " LEFT JOIN MTM_DEPT             AS C_DEPT             ON c.DEPT_CD                  = C_DEPT.DEPT_CD " _
                                & " LEFT JOIN MTM_WARD             AS C_WARD             ON c.WARD_CD					= C_WARD.WARD_CD " _
                                & " LEFT JOIN XTM_STAFF            AS C_STAFF            ON c.DOCTOR_CD				= C_STAFF.STAFF_CD " _
                                & " LEFT JOIN XTM_STAFF            AS C_STAFF_R          ON c.REG_PERSON_CD			= C_STAFF_R.STAFF_CD" _
                                & " LEFT JOIN MTM_HSP_CNL          AS C_CNL              ON c.START_CNL_CD             = C_CNL.HSP_CNL_CD " _
                                & " LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL            ON c.END_CNL_CD               = C_O_CNL.OUT_HSP_CNL_CD " _
                                & " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME          ON c.END_OUTCOME_CD           = C_OUTCOME.OUT_HSP_OUTCOME_CD " _
                                & " LEFT JOIN MTM_AREA             AS C_AREA             ON c.AREA_CD                  = C_AREA.AREA_CD " _
                                & " LEFT JOIN MTM_RELATION                              ON c.RELATION_CD              = MTM_RELATION.RELATION_CD " _
                                & " LEFT JOIN MTM_HSP_AIM                               ON c.HSP_AIM_CD               = MTM_HSP_AIM.HSP_AIM_CD " _
                                & " LEFT JOIN MTM_PLAN_EMERGENCY                        ON c.PLAN_EMERGENCY_CD        = MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_CD " _
                                & " LEFT JOIN MTM_JOB              AS MTM_JOBP           ON c.PAST_JOB_CD              = MTM_JOBP.JOB_CD " _
                                & " LEFT JOIN MTM_JOB              AS MTM_JOBC			  ON c.CURRENT_JOB_CD           = MTM_JOBC.JOB_CD " _
                                & " LEFT JOIN MTM_INSURANCE        AS MTM_INSURANCE1     ON c.INSURANCE_CD1            = MTM_INSURANCE1.INSURANCE_CD " _
                                & " LEFT JOIN MTM_INSURANCE        AS MTM_INSURANCE2     ON c.INSURANCE_CD2            = MTM_INSURANCE2.INSURANCE_CD " _
                                & " LEFT JOIN MTM_INSURANCE        AS MTM_INSURANCE3     ON c.INSURANCE_CD3            = MTM_INSURANCE3.INSURANCE_CD " _
                                & " LEFT JOIN MTM_SELF_OTHER_HSP_DIV                    ON c.LAST_SELF_OTHER_HSP_DIV  = MTM_SELF_OTHER_HSP_DIV.SELF_OTHER_HSP_DIV_CD " _
                                & " LEFT JOIN MTM_ALLERGY          AS MTM_ALLERGY1       ON c.ALLERGY1                 = MTM_ALLERGY1.ALLERGY_CD " _
                                & " LEFT JOIN MTM_ALLERGY          AS MTM_ALLERGY2       ON c.ALLERGY2                 = MTM_ALLERGY2.ALLERGY_CD " _
                                & " LEFT JOIN MTM_ALLERGY          AS MTM_ALLERGY3       ON c.ALLERGY3                 = MTM_ALLERGY3.ALLERGY_CD " _
                                & " LEFT JOIN MTM_ALLERGY          AS MTM_ALLERGY4       ON c.ALLERGY4                 = MTM_ALLERGY4.ALLERGY_CD " _
                                & " LEFT JOIN MTM_ALLERGY          AS MTM_ALLERGY5       ON c.ALLERGY5                 = MTM_ALLERGY5.ALLERGY_CD " _
                                & " LEFT JOIN MTM_ALLERGY          AS MTM_ALLERGY6       ON c.ALLERGY6                 = MTM_ALLERGY6.ALLERGY_CD " _
                                & " LEFT JOIN MTM_INFECTION_FLG    AS MTM_INFECTION_FLG1 ON c.INFECTION1               = MTM_INFECTION_FLG1.INFECTION_FLG_CD " _
                                & " LEFT JOIN MTM_INFECTION_FLG    AS MTM_INFECTION_FLG2 ON c.INFECTION2               = MTM_INFECTION_FLG2.INFECTION_FLG_CD " _
                                & " LEFT JOIN MTM_INFECTION_FLG    AS MTM_INFECTION_FLG3 ON c.INFECTION3               = MTM_INFECTION_FLG3.INFECTION_FLG_CD " _
                                & " LEFT JOIN MTM_INFECTION_FLG    AS MTM_INFECTION_FLG4 ON c.INFECTION4               = MTM_INFECTION_FLG4.INFECTION_FLG_CD " _
                                & " LEFT JOIN MTM_INFECTION_FLG    AS MTM_INFECTION_FLG5 ON c.INFECTION5               = MTM_INFECTION_FLG5.INFECTION_FLG_CD " _
                                & " LEFT JOIN MTM_INFECTION_FLG    AS MTM_INFECTION_FLG6 ON c.INFECTION6               = MTM_INFECTION_FLG6.INFECTION_FLG_CD " _
                                & " LEFT JOIN MTM_REG_STATUS                            ON c.REG_STATUS_CD            = MTM_REG_STATUS.REG_STATUS_CD " _
                                & " LEFT JOIN MTM_LIVE_TOGETHER_STATE                   ON c.LIVE_TOGETHER_STATE_CD   = MTM_LIVE_TOGETHER_STATE.LIVE_TOGETHER_STATE_CD " _
                                & " LEFT JOIN MTM_HSP_FORM			                 ON c.HSP_FORM_CD				= MTM_HSP_FORM.HSP_FORM_CD" _
                                & " LEFT JOIN LORRIRIA_CH AS FDC                             ON w.PATIENT_NO				= FDC.PATIENT_NO	" _
                                & "                                                     AND w.HSP_HISTORY_NO           = FDC.HSP_HISTORY_NO	" _
                                & "                                                     AND (SELECT MAX(A.CH_NO) 			" _
                                & "                                                          FROM LORRIRIA_CH AS A						" _
                                & "                                                          INNER JOIN MTM_OUT_HSP_CNL AS A_CNL		" _
                                & "                                                           ON A.END_CNL_CD = A_CNL.OUT_HSP_CNL_CD	" _
                                & "                                                          WHERE A.PATIENT_NO       = w.PATIENT_NO  " _
                                & "                                                            AND A.HSP_HISTORY_NO   = w.HSP_HISTORY_NO	" _
                                & "                                                            AND A.CH_NO			< w.CH_NO			" _
                                & "                                                            AND A_CNL.FIXED_CD		= @FIXED_DEPT_CHANGE_OUT						  ) = FDC.CH_NO" _
                                & "							                            AND C_CNL.FIXED_CD				= @FIXED_DEPT_CHANGE_HSP " _
                                & " LEFT JOIN MTM_DEPT AS FR_DEPT                       " _
                                & "                     ON FDC.DEPT_CD                  = FR_DEPT.DEPT_CD" _
                                & " LEFT JOIN LORRIRIA_CH AS TDC                             ON w.PATIENT_NO               = TDC.PATIENT_NO	" _
                                & "                                                     AND w.HSP_HISTORY_NO           = TDC.HSP_HISTORY_NO	" _
                                & "                                                     AND (SELECT MIN(A.CH_NO) 			" _
                                & "                                                          FROM LORRIRIA_CH AS A						" _
                                & "                                                          INNER JOIN MTM_HSP_CNL AS A_CNL		" _
                                & "                                                           ON A.START_CNL_CD = A_CNL.HSP_CNL_CD	" _
                                & "                                                          WHERE A.PATIENT_NO       = w.PATIENT_NO  " _
                                & "                                                            AND A.HSP_HISTORY_NO   = w.HSP_HISTORY_NO	" _
                                & "                                                            AND A.CH_NO			> w.CH_NO			" _
                                & "                                                            AND A_CNL.FIXED_CD		= @FIXED_DEPT_CHANGE_HSP							  ) = TDC.CH_NO" _
                                & "							                            AND C_O_CNL.FIXED_CD			= @FIXED_DEPT_CHANGE_OUT " _
                                & " LEFT JOIN MTM_DEPT AS TO_DEPT                       " _
                                & "                     ON TDC.DEPT_CD                  = TO_DEPT.DEPT_CD" _
                                & " WHERE w.HOST_NM = @HOST_NM" _
                                & " ORDER BY w.OUT_ORDER"

                        ' Ward periods of each exported CH row, one line per LORRIRIA_WARD row,
                        ' ordered by export order and then WARD_SERIAL_NO. The query joins on all
                        ' three key columns so that setSheetAll's patient, stay and CH filter
                        ' finds the rows. MAIN_WARD_FLG shows @FLG_NM_ON for -1 and NULL
                        ' otherwise, so an unset flag is an empty cell.
                        Case ENUM_SHEET.WARD  '病棟情報
                            sqlTable = " SELECT  " _
                                & "i.PATIENT_NO," _
                                & "i.HSP_HISTORY_NO," _
                                & "i.CH_NO," _
                                & "i.WARD_SERIAL_NO," _
                                & "CASE i.MAIN_WARD_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_WARD_FLG_NM," _
                                & "MTM_WARD.WARD_NM," _
                                & "MTM_WARD.WARD_RNM," _
                                & "RTRIM(CONVERT(char, i.WARD_START_DT , 111))  AS WARD_START_DT," _
                                & "RTRIM(CONVERT(char, i.WARD_END_DT , 111))  AS WARD_END_DT," _
                                & "i.WARD_DAYS" _
                                & " FROM MTW_SEARCH_WORK   AS w     " _
                                & " INNER JOIN LORRIRIA_WARD AS i   " _
                                & "         ON w.PATIENT_NO            =  i.PATIENT_NO " _
                                & "        AND w.HSP_HISTORY_NO        =  i.HSP_HISTORY_NO " _
                                & "        AND w.CH_NO                 =  i.CH_NO     " _
                                & " LEFT JOIN MTM_WARD         ON i.WARD_CD               =  MTM_WARD.WARD_CD " _
                                & " WHERE w.HOST_NM = @HOST_NM" _
                                & " ORDER BY w.OUT_ORDER,i.WARD_SERIAL_NO"

                        ' Doctor assignments per CH row, in the same shape as the ward query:
                        ' joined on the three keys, limited to this host's work rows and ordered
                        ' by DOCTOR_SERIAL_NO within the export order. MAIN_DOCTOR_FLG uses the
                        ' FLG mapping, in which -1 gives text and anything else gives NULL.
                        Case ENUM_SHEET.DOCTOR     '医師情報
                            sqlTable = " SELECT i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.DOCTOR_SERIAL_NO,CASE i.MAIN_DOCTOR_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_DOCTOR_FLG_NM,MTM_DOCTOR_DIV.DOCTOR_DIV_NM,MTM_DOCTOR_DIV.DOCTOR_DIV_RNM,XTM_STAFF.STAFF_NM, RTRIM(CONVERT(char, i.ATTEND_START_DT , 111))  AS ATTEND_START_DT, RTRIM(CONVERT(char, i.ATTEND_END_DT , 111))  AS ATTEND_END_DT" _
                                    & " FROM MTW_SEARCH_WORK   AS w   " _
                                    & "   INNER JOIN LORRIRIA_DOCTOR AS i                  " _
                                    & "           ON w.PATIENT_NO                = i.PATIENT_NO " _
                                    & "          AND w.HSP_HISTORY_NO            = i.HSP_HISTORY_NO " _
                                    & "          AND w.CH_NO                     = i.CH_NO    " _
                                    & " LEFT JOIN MTM_DOCTOR_DIV                   " _
                                    & "                   ON i.DOCTOR_DIV                = MTM_DOCTOR_DIV.DOCTOR_DIV_CD" _
                                    & " LEFT JOIN XTM_STAFF                        " _
                                    & "                   ON i.DOCTOR_CD                 = XTM_STAFF.STAFF_CD" _
                                    & " WHERE w.HOST_NM = @HOST_NM" _
                                    & " ORDER BY w.OUT_ORDER,i.DOCTOR_SERIAL_NO"

                        ' Fixed-width sheet of numbered cost columns. The three key columns come
                        ' first so that setSheetAll can filter the table by patient, stay and CH
                        ' before writing.
                        Case ENUM_SHEET.MED_COST	  '医療費情報
                            Dim Cnt As Integer
                            ' Builds the column list in sSQL. Cnt.ToString("00") turns 7 into
                            ' "07", giving ",i.MED_COST07". sSQL is Nothing at the start of this
                            ' pass because the loop clears it at the end of every sheet, so the
                            ' MED_COST and OTHER_DEPT lists never mix.
                            For Cnt = 1 To CST_MED_COL_CNT
                                sSQL = sSQL & String.Format(",i.MED_COST{0}", Cnt.ToString("00"))
                            Next
                            sqlTable = String.Format(" SELECT i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO {0} " _
                                                     & " FROM MTW_SEARCH_WORK   AS w     " _
                                                     & "  INNER JOIN LORRIRIA_MED_COST AS i    " _
                                                     & "          ON w.PATIENT_NO                = i.PATIENT_NO " _
                                                     & "         AND w.HSP_HISTORY_NO            = i.HSP_HISTORY_NO " _
                                                     & "         AND w.CH_NO                     = i.CH_NO" _
                                                     & " WHERE w.HOST_NM = @HOST_NM" _
                                                     & " ORDER BY w.OUT_ORDER", sSQL)
                        Case ENUM_SHEET.OTHER_DEPT	  '対診科情報
                            Dim Cnt As Integer
                            For Cnt = 1 To CST_DEPT_COL_CNT
                                ' Each OTHER_DEPTnn column becomes a CASE that shows @FLG_NM_ON
                                ' for -1 and NULL otherwise, aliased OTHER_DEPTnn_NM. With
                                ' CST_DEPT_COL_CNT at 52, the list runs from OTHER_DEPT01 to
                                ' OTHER_DEPT52 after the three key columns.
                                sSQL = sSQL & String.Format(",CASE i.OTHER_DEPT{0} WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OTHER_DEPT{0}_NM", Cnt.ToString("00"))
                            Next
                            sqlTable = String.Format(" SELECT i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO {0} " _
                                                     & " FROM MTW_SEARCH_WORK   AS w     " _
                                                     & "  INNER JOIN LORRIRIA_OTHER_DEPT AS i  " _
                                                     & "          ON w.PATIENT_NO                = i.PATIENT_NO " _
                                                     & "         AND w.HSP_HISTORY_NO            = i.HSP_HISTORY_NO " _
                                                     & "         AND w.CH_NO                     = i.CH_NO " _
                                                     & " WHERE w.HOST_NM = @HOST_NM" _
                                                     & " ORDER BY w.OUT_ORDER", sSQL)
                        ' The column set comes from MTM_ASST1_ITM. Each named item adds one header
                        ' and one CASE column ASST_ITM{ITEM_CD} mapped with the FLG codes. The
                        ' remaining positions up to CST_AST1_COL_CNT (132) are padded with empty
                        ' headers and NULL columns, so the sheet is at least 135 columns wide:
                        ' three keys plus 132.
                        Case ENUM_SHEET.ASST1	  '科内分類１
                            Dim dt1 As New DataTable
                            Dim index As Integer
                            ' Only items with a non-empty name are read, ordered by ITEM_CD.
                            ' ITEM_CD is pasted into the column name ASST_ITM{code}, so it must
                            ' equal the column suffix in LORRIRIA_ASST1.
                            .setSQLDa(" SELECT ITEM_CD,ITEM_NM,ITEM_NM ASITEM_RNM " _
                                    & " FROM MTM_ASST1_ITM" _
                                    & " WHERE ITEM_NM<> ''" _
                                    & " ORDER BY ITEM_CD", False)
                            .execQueryDa(dt1)
                            Try
                                ' index counts the named items read, so the padding loop below
                                ' knows where to start.
                                index = 0
                                For Each Rw As DataRow In dt1.Rows
                                    index = index + 1
                                    Header(0) = Header(0) & "," & Rw("ITEM_NM").ToString
                                    ' ITEM_CD is inserted twice: once as the LORRIRIA_ASST1 column
                                    ' suffix and once in the alias. Header(0) and ItemNM(0) each
                                    ' gain exactly one entry per item, which keeps them aligned.
                                    ItemNM(0) = ItemNM(0) & String.Format(",CASE i.ASST_ITM{0} WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM{0}_NM", Rw("ITEM_CD").ToString)
                                Next
                                Dim iCol As Integer
                                ' Padding loop. With 100 named items it runs from 101 to 132 and
                                ' appends 32 empty headers and 32 ",Null" columns. With 132 or
                                ' more items it does not run at all, and the width then follows
                                ' the master table.
                                For iCol = index + 1 To CST_AST1_COL_CNT
                                    Header(0) = Header(0) & ","
                                    ItemNM(0) = ItemNM(0) & ",Null"
                                Next
                            Finally
                            End Try
                            ' dt1 is needed only to build the strings. ItemNM(0) is used in the
                            ' select just below, and Header(0) is read later by getAllHeaderAry
                            ' for this sheet.
                            dt1.Clear()

                            sqlTable = String.Format(" SELECT i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO{0}" _
                                                     & " FROM MTW_SEARCH_WORK   AS w     " _
                                                     & "  INNER JOIN LORRIRIA_ASST1 AS i    " _
                                                     & "          ON w.PATIENT_NO                      = i.PATIENT_NO " _
                                                     & "         AND w.HSP_HISTORY_NO                  = i.HSP_HISTORY_NO " _
                                                     & "         AND w.CH_NO                           = i.CH_NO" _
                                                     & " WHERE w.HOST_NM = @HOST_NM" _
                                                     & " ORDER BY w.OUT_ORDER", ItemNM(0))
                        ' Unlike ASST1, the select list, the extra joins and the headers all
                        ' depend on each item's ITEM_TYPE, and the sheet is not padded to a fixed
                        ' width.
                        Case ENUM_SHEET.ASST2	  '科内分類２
                            Dim dt2 As New DataTable

                            ' Items are ordered by OUT_DSPORDER and then ITEM_CD, and that order
                            ' is the column order. SPT_FIELD_NM names the LORRIRIA_ASST2 column read
                            ' for each item and is written into the SQL as it stands.
                            .setSQLDa(" SELECT ITEM_CD,ITEM_NM,ITEM_NM AS ITEM_RNM,ITEM_TYPE,SPT_FIELD_NM " _
                                    & " FROM MTM_ASST2_ITM" _
                                    & " ORDER BY OUT_DSPORDER,ITEM_CD", False)
                            .execQueryDa(dt2)

                            Try
                                For Each Rw As DataRow In dt2.Rows
                                    ' Items of ITEM_TYPE 5 hold a code. Each gets its own LEFT
                                    ' JOIN to MTM_ASST2_CNT aliased At2_CNT{ITEM_CD} and adds two
                                    ' columns, name and short name, with two headers. Example:
                                    ' item '03' with SPT_FIELD_NM X adds "LEFT JOIN MTM_ASST2_CNT
                                    ' AS At2_CNT03 ON '03' = At2_CNT03.ITEM_CD AND i.X =
                                    ' At2_CNT03.CNT_CD". The joins collect in sSQLJoin and are
                                    ' placed after the main join.
                                    If Rw("ITEM_TYPE").ToString = 5 Then
                                        Header(1) = Header(1) & "," & Rw("ITEM_NM").ToString & "," & Rw("ITEM_RNM").ToString
                                        sSQLJoin = sSQLJoin & String.Format("       LEFT JOIN MTM_ASST2_CNT AS At2_CNT{1}    " _
                                                                            & "    ON '{1}'                    = At2_CNT{1}.ITEM_CD " _
                                                                            & "   AND i.{0}                   = At2_CNT{1}.CNT_CD",
                                                                            Rw("SPT_FIELD_NM").ToString, Rw("ITEM_CD").ToString)
                                        ItemNM(1) = ItemNM(1) & String.Format(",At2_CNT{0}.CNT_NM,At2_CNT{0}.CNT_RNM", Rw("ITEM_CD").ToString)
                                    ElseIf Rw("ITEM_TYPE").ToString = 4 Then
                                        Header(1) = Header(1) & "," & Rw("ITEM_NM").ToString
                                        ItemNM(1) = ItemNM(1) & String.Format(", RTRIM(CONVERT(char, i.{0} , 111)) ", Rw("SPT_FIELD_NM").ToString)
                                    Else
                                        ' Every other item type is output as stored, with one
                                        ' header and one column.
                                        Header(1) = Header(1) & "," & Rw("ITEM_NM").ToString
                                        ItemNM(1) = ItemNM(1) & String.Format(",i.{0}", Rw("SPT_FIELD_NM").ToString)
                                    End If
                                Next
                            Finally
                            End Try
                            dt2.Clear()
                            ' The width of this sheet follows the number and types of the
                            ' MTM_ASST2_ITM rows. sSQLJoin still holds these joins after this
                            ' pass, which is why the INSPECT branch clears it before use.
                            sqlTable = String.Format(" SELECT i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO {0} " _
                                                     & " FROM MTW_SEARCH_WORK   AS w     " _
                                                     & "  INNER JOIN LORRIRIA_ASST2 AS i    " _
                                                     & "          ON w.PATIENT_NO                      = i.PATIENT_NO " _
                                                     & "         AND w.HSP_HISTORY_NO                  = i.HSP_HISTORY_NO " _
                                                     & "         AND w.CH_NO                           = i.CH_NO {1}" _
                                                     & " WHERE w.HOST_NM = @HOST_NM" _
                                                     & " ORDER BY w.OUT_ORDER", ItemNM(1), sSQLJoin)


                        ' All disease rows of each exported CH row, ordered by DISEASE_SERIAL_NO.
                        ' The seven FLG columns and DEATH_CAUSE_FLG use the -1 mapping.
                        ' DISEASE_DIV, DISEASE_OUTCOME_CD, ICDO_FORM_6DIGS_CD and
                        ' CNR_REG_STATUS_CD are resolved to names through LEFT JOINs, so a code
                        ' missing from its master gives an empty cell while the disease row is
                        ' still listed.
                        Case ENUM_SHEET.DISEASE
                            sqlTable = " SELECT  " _
                                       & "i.PATIENT_NO," _
                                       & "i.HSP_HISTORY_NO," _
                                       & "i.CH_NO," _
                                       & "i.DISEASE_SERIAL_NO," _
                                       & "CASE i.HSP_CHANCE_DISEASE_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_CHANCE_DISEASE_FLG," _
                                       & "CASE i.DISEASE_MED_RES_FLG1 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DISEASE_MED_RES_FLG1," _
                                       & "CASE i.DISEASE_MED_RES_FLG2 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DISEASE_MED_RES_FLG2," _
                                       & "CASE i.HSP_DISEASE_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_DISEASE_FLG," _
                                       & "CASE i.AFTER_HSP_DISEASE_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS AFTER_HSP_DISEASE_FLG," _
                                       & "CASE i.DEATH_DISEASE_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DEATH_DISEASE_FLG," _
                                       & "CASE i.DIRECT_DEATH_DISEASE_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DIRECT_DEATH_DISEASE_FLG," _
                                       & "MTM_DISEASE_DIV.DISEASE_DIV_NM," _
                                       & "MTM_DISEASE_DIV.DISEASE_DIV_RNM," _
                                       & "i.ICD10_CD," _
                                       & "i.DISEASE," _
                                       & "RTRIM(CONVERT(char, i.DIAGNOSIS_DT , 111))  AS DIAGNOSIS_DT," _
                                       & "RTRIM(CONVERT(char, i.ONSET_DT , 111))  AS ONSET_DT," _
                                       & "RTRIM(CONVERT(char, i.END_DT , 111))  AS END_DT," _
                                       & "MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_NM," _
                                       & "MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_RNM," _
                                       & "i.PLURAL_GRP_CD," _
                                       & "i.ICD9_CD," _
                                       & "i.REMARKS1," _
                                       & "i.REMARKS2," _
                                       & "i.CAUSE_GRP_CD," _
                                       & "i.CAUSE_GRP_NM," _
                                       & "i.CAUSE_4DIGS_CD," _
                                       & "i.CAUSE_4GRP_NM," _
                                       & "CASE i.DEATH_CAUSE_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DEATH_CAUSE_FLG," _
                                       & "i.SPECIMEN_NO," _
                                       & "i.ICDO_FORM_CD," _
                                       & "i.ICDO_FORM_NM," _
                                       & "i.ICDO_FORM_6DIGS_CD," _
                                       & "MTM_DISEASE_FORM_6DIG_CD.FORM6_NM," _
                                       & "MTM_CNR_REG_STATUS.REG_STATUS_NM,MTM_CNR_REG_STATUS.REG_STATUS_RNM," _
                                       & "RTRIM(CONVERT(char, i.CNR_REG_EXTRACT_DT , 111))  AS CNR_REG_EXTRACT_DT" _
                                       & " FROM MTW_SEARCH_WORK   AS w" _
                                       & " INNER JOIN LORRIRIA_DISEASE AS i        " _
                                       & "         ON w.PATIENT_NO          = i.PATIENT_NO	" _
                                       & "        AND w.HSP_HISTORY_NO      = i.HSP_HISTORY_NO	" _
                                       & "        AND w.CH_NO               = i.CH_NO " _
                                       & " LEFT JOIN MTM_DISEASE_DIV          ON i.DISEASE_DIV         = MTM_DISEASE_DIV.DISEASE_DIV_CD " _
                                       & " LEFT JOIN MTM_DISEASE_OUTCOME      ON i.DISEASE_OUTCOME_CD  = MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_CD " _
                                       & " LEFT JOIN MTM_DISEASE_FORM_6DIG_CD ON i.ICDO_FORM_6DIGS_CD  = MTM_DISEASE_FORM_6DIG_CD.FORM6_CD " _
                                       & " LEFT JOIN MTM_CNR_REG_STATUS  	    ON i.CNR_REG_STATUS_CD   = MTM_CNR_REG_STATUS.REG_STATUS_CD " _
                                       & " WHERE w.HOST_NM = @HOST_NM" _
                                       & " ORDER BY w.OUT_ORDER,i.DISEASE_SERIAL_NO"

                        ' One line per LORRIRIA_OPE row, ordered by OPE_SERIAL_NO. The two
                        ' anesthesia codes read MTM_ANESTHESIA through a second alias, while the
                        ' two assist codes read two separate masters. AFTER_OPE_CMPC_CHK uses the
                        ' CHK codes 1 and 0, and TIME_OUT_FLG uses the FLG code -1.
                        Case ENUM_SHEET.OPE '手術情報
                            sqlTable = " SELECT  " _
                                     & "i.PATIENT_NO," _
                                     & "i.HSP_HISTORY_NO," _
                                     & "i.CH_NO," _
                                     & "i.OPE_SERIAL_NO," _
                                     & "MTM_OPE_DIV.OPE_DIV_NM," _
                                     & "MTM_OPE_DIV.OPE_DIV_RNM," _
                                     & "i.ICD9CM_CD," _
                                     & "i.SCORE_CD," _
                                     & "i.OPE_NM," _
                                     & "RTRIM(CONVERT(char, i.OPE_DT , 111))  AS OPE_DT," _
                                     & "i.OPE_TIME," _
                                     & "RTRIM(CONVERT(char, i.END_DT , 111))  AS END_DT," _
                                     & "i.END_TIME," _
                                     & "i.OPE_REQUIRED_TIME," _
                                     & "i.OPE_AGE," _
                                     & "i.OPE_MONTH_AGE," _
                                     & "i.OPE_DAY_AGE," _
                                     & "MTM_OPE_PLAN_EMERGENCY.PLAN_EMERGENCY_NM," _
                                     & "CASE i.TIME_OUT_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS TIME_OUT_FLG_NM," _
                                     & "MTM_ASA_PS_GRP.ASA_PS_GRP_NM,MTM_ASA_PS_GRP.ASA_PS_GRP_RNM," _
                                     & "MTM_ANESTHESIA.ANESTHESIA_NM,MTM_ANESTHESIA.ANESTHESIA_RNM," _
                                     & "MTM_ANESTHESIA2.ANESTHESIA_NM,MTM_ANESTHESIA2.ANESTHESIA_RNM," _
                                     & "i.ANESTHESIA_TIME," _
                                     & "i.BLEEDING_VOLUME," _
                                     & "i.BLOOD_TRAN_VOLUME," _
                                     & "CASE i.AFTER_OPE_CMPC_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AFTER_OPE_CMPC_CHK_NM," _
                                     & "i.PRE_OPE_DAYS," _
                                     & "i.AFTER_OPE_DAYS," _
                                     & "MTM_OPE_ASST_DIV.OPE_ASST_DIV_NM,MTM_OPE_ASST_DIV.OPE_ASST_DIV_RNM," _
                                     & "MTM_OPE_ASST_DIV2.OPE_ASST_DIV_NM,MTM_OPE_ASST_DIV2.OPE_ASST_DIV_RNM," _
                                     & "MTM_OPE_CNT.OPE_COUNT," _
                                     & "MTM_OPE_PART_CNT.OPE_PART," _
                                     & "i.REMARKS1," _
                                     & "i.REMARKS2," _
                                     & "i.SPT_DISEASE_ICD10_CD," _
                                     & "i.SPT_DISEASE_NM" _
                                     & " FROM MTW_SEARCH_WORK   AS w " _
                                     & "INNER JOIN LORRIRIA_OPE     AS i                  " _
                                     & "        ON w.PATIENT_NO         = i.PATIENT_NO " _
                                     & "       AND w.HSP_HISTORY_NO     = i.HSP_HISTORY_NO " _
                                     & "       AND w.CH_NO              = i.CH_NO " _
                                     & " LEFT JOIN MTM_OPE_DIV                       ON i.OPE_DIV            = MTM_OPE_DIV.OPE_DIV_CD " _
                                     & " LEFT JOIN MTM_OPE_PLAN_EMERGENCY            ON i.PLAN_EMERGENCY_CD  = MTM_OPE_PLAN_EMERGENCY.PLAN_EMERGENCY_CD " _
                                     & " LEFT JOIN MTM_ASA_PS_GRP					 ON i.ASA_PS_GRP_CD	  = MTM_ASA_PS_GRP.ASA_PS_GRP_CD" _
                                     & " LEFT JOIN MTM_ANESTHESIA  	                 ON i.ANESTHESIA_DIV1    = MTM_ANESTHESIA.ANESTHESIA_CD " _
                                     & " LEFT JOIN MTM_ANESTHESIA AS MTM_ANESTHESIA2 ON i.ANESTHESIA_DIV2    = MTM_ANESTHESIA2.ANESTHESIA_CD " _
                                     & " LEFT JOIN MTM_OPE_ASST_DIV  	             ON i.ASST_DIV1          = MTM_OPE_ASST_DIV.OPE_ASST_DIV_CD " _
                                     & " LEFT JOIN MTM_OPE_ASST_DIV2  	             ON i.ASST_DIV2          = MTM_OPE_ASST_DIV2.OPE_ASST_DIV_CD " _
                                     & " LEFT JOIN MTM_OPE_CNT                       ON i.OPE_COUNT_CD       = MTM_OPE_CNT.OPE_COUNT_CD " _
                                     & " LEFT JOIN MTM_OPE_PART_CNT                  ON i.OPE_PART_CD        = MTM_OPE_PART_CNT.OPE_PART_CD " _
                                     & " WHERE w.HOST_NM = @HOST_NM" _
                                     & " ORDER BY w.OUT_ORDER,i.OPE_SERIAL_NO"
                        ' Doctors per operation, ordered by operation serial and then doctor
                        ' serial, so their order follows the OPE sheet. This sheet also outputs
                        ' the raw OPE_DOCTOR_DIV and DOCTOR_CD codes next to their names, and its
                        ' header has entries for both code and name.
                        Case ENUM_SHEET.OPE_DOCTOR '手術医師情報
                            sqlTable = " SELECT i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.OPE_SERIAL_NO,i.OPE_DOCTOR_SERIAL_NO," _
                                       & "i.OPE_DOCTOR_DIV,MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_NM,MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_RNM," _
                                       & "i.DOCTOR_CD,XTM_STAFF.STAFF_NM" _
                                       & " FROM MTW_SEARCH_WORK   AS w   " _
                                       & "   INNER JOIN LORRIRIA_OPE_DOCTOR AS i                 " _
                                       & "           ON w.PATIENT_NO                      = i.PATIENT_NO " _
                                       & "          AND w.HSP_HISTORY_NO                  = i.HSP_HISTORY_NO " _
                                       & "          AND w.CH_NO                           = i.CH_NO" _
                                       & " LEFT JOIN MTM_OPE_DOCTOR_DIV                  " _
                                       & "                   ON i.OPE_DOCTOR_DIV                  = MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_CD" _
                                       & " LEFT JOIN XTM_STAFF                           " _
                                       & "                   ON i.DOCTOR_CD                       = XTM_STAFF.STAFF_CD" _
                                       & " WHERE w.HOST_NM = @HOST_NM" _
                                       & " ORDER BY w.OUT_ORDER,i.OPE_SERIAL_NO,i.OPE_DOCTOR_SERIAL_NO"

                        ' Treatments per CH row. Division and assist division are shown by name
                        ' and short name, the date as year/month/day text, and the rows are
                        ' ordered by CARE_SERIAL_NO. The layout matches the TEST query column for
                        ' column.
                        Case ENUM_SHEET.CARE '治療処置情報
                            sqlTable = " SELECT  " _
                                     & "i.PATIENT_NO," _
                                     & "i.HSP_HISTORY_NO," _
                                     & "i.CH_NO," _
                                     & "i.CARE_SERIAL_NO," _
                                     & "MTM_CARE_DIV.CARE_DIV_NM," _
                                     & "MTM_CARE_DIV.CARE_DIV_RNM," _
                                     & "i.ICD9CM_CD," _
                                     & "i.SCORE_CD," _
                                     & "i.CARE_NM," _
                                     & "RTRIM(CONVERT(char, i.CARE_DT , 111))  AS CARE_DT," _
                                     & "MTM_CARE_ASST_DIV.CARE_ASST_DIV_NM,MTM_CARE_ASST_DIV.CARE_ASST_DIV_RNM," _
                                     & "i.REMARKS1," _
                                     & "i.REMARKS2" _
                                     & " FROM MTW_SEARCH_WORK   AS w " _
                                     & "INNER JOIN LORRIRIA_CARE AS i          " _
                                     & "        ON w.PATIENT_NO         = i.PATIENT_NO" _
                                     & "       AND w.HSP_HISTORY_NO     = i.HSP_HISTORY_NO" _
                                     & "       AND w.CH_NO              = i.CH_NO" _
                                     & " LEFT JOIN MTM_CARE_DIV            ON i.CARE_DIV           = MTM_CARE_DIV.CARE_DIV_CD" _
                                     & " LEFT JOIN MTM_CARE_ASST_DIV       ON i.ASST_DIV           = MTM_CARE_ASST_DIV.CARE_ASST_DIV_CD" _
                                     & " WHERE w.HOST_NM = @HOST_NM" _
                                     & " ORDER BY w.OUT_ORDER,i.CARE_SERIAL_NO"
                        ' Tests per CH row, with the same layout as CARE, so the two headers
                        ' differ only in their labels.
                        Case ENUM_SHEET.TEST '検査情報
                            sqlTable = " SELECT  " _
                                     & "i.PATIENT_NO," _
                                     & "i.HSP_HISTORY_NO," _
                                     & "i.CH_NO," _
                                     & "i.TEST_SERIAL_NO," _
                                     & "MTM_TEST_DIV.TEST_DIV_NM,MTM_TEST_DIV.TEST_DIV_RNM," _
                                     & "i.ICD9CM_CD," _
                                     & "i.SCORE_CD," _
                                     & "i.TEST_NM," _
                                     & "RTRIM(CONVERT(char, i.TEST_DT , 111))  AS TEST_DT," _
                                     & "MTM_TEST_ASST_DIV.TEST_ASST_DIV_NM,MTM_TEST_ASST_DIV.TEST_ASST_DIV_RNM," _
                                     & "i.REMARKS1," _
                                     & "i.REMARKS2" _
                                     & " FROM MTW_SEARCH_WORK   AS w " _
                                     & "INNER JOIN LORRIRIA_TEST AS i         " _
                                     & "        ON w.PATIENT_NO         = i.PATIENT_NO" _
                                     & "       AND w.HSP_HISTORY_NO     = i.HSP_HISTORY_NO" _
                                     & "       AND w.CH_NO              = i.CH_NO" _
                                     & " LEFT JOIN MTM_TEST_DIV            ON i.TEST_DIV           = MTM_TEST_DIV.TEST_DIV_CD" _
                                     & " LEFT JOIN MTM_TEST_ASST_DIV       ON i.ASST_DIV           = MTM_TEST_ASST_DIV.TEST_ASST_DIV_CD" _
                                     & " WHERE w.HOST_NM = @HOST_NM" _
                                     & " ORDER BY w.OUT_ORDER,i.TEST_SERIAL_NO"


                        ' One row per LORRIRIA_CB row of each CH. The four division codes CB_DIV1
                        ' to CB_DIV4 read MTM_CB_DIV_CNT with ITEM_CD '1', '2', '7' and '8'.
                        ' getAllHeaderAry reads MTM_CB_DIV_ITM for the same four codes in the same
                        ' order, so each name and short-name pair lines up. CB_CHK1 to CB_CHK3
                        ' line up with header items '11' to '13'.
                        Case ENUM_SHEET.CB  '分娩情報
                            sqlTable = " SELECT i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO," _
                                       & " RTRIM(CONVERT(char, i.CB_DT , 111))  AS CB_DT," _
                                       & "i.CB_AGE," _
                                       & "i.CB_MONTH_AGE," _
                                       & "i.GESTATIONAL_WEEK_COUNT," _
                                       & "i.GESTATIONAL_DAY_COUNT,i.CHD_COUNT," _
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
                                       & "i.REMARKS" _
                                       & " FROM MTW_SEARCH_WORK   AS w" _
                                       & " INNER JOIN LORRIRIA_CB AS i             " _
                                       & "         ON w.PATIENT_NO				= i.PATIENT_NO " _
                                       & "        AND w.HSP_HISTORY_NO			= i.HSP_HISTORY_NO" _
                                       & "        AND w.CH_NO					= i.CH_NO" _
                                       & " LEFT JOIN MTM_CB_DIV_CNT AS c1     ON i.CB_DIV1					= c1.CNT_CD " _
                                       & "                                    AND c1.ITEM_CD				= '1' " _
                                       & " LEFT JOIN MTM_CB_DIV_CNT AS c2     ON i.CB_DIV2					= c2.CNT_CD " _
                                       & "                                    AND c2.ITEM_CD				= '2' " _
                                       & " LEFT JOIN MTM_CB_DIV_CNT AS c7     ON i.CB_DIV3					= c7.CNT_CD " _
                                       & "                                    AND c7.ITEM_CD				= '7' " _
                                       & " LEFT JOIN MTM_CB_DIV_CNT AS c8     ON i.CB_DIV4					= c8.CNT_CD " _
                                       & "                                    AND c8.ITEM_CD				= '8'" _
                                       & " LEFT JOIN MTM_CAESAREAN_OPERATION  ON i.CAESAREAN_OPE_CD		= MTM_CAESAREAN_OPERATION.CHK_CD" _
                                       & " WHERE w.HOST_NM = @HOST_NM" _
                                       & " ORDER BY w.OUT_ORDER"

                        ' One line per LORRIRIA_CB_CHILD row, extended by the LORRIRIA_CB_SB row
                        ' that matches all four keys, when one exists. CB_PTN1 to CB_PTN4 use
                        ' MTM_CB_DIV_CNT items '3' to '6', and CHD_CB_CHK1 to CHD_CB_CHK5 pair
                        ' with header items '21' to '25'. The 1-minute and 5-minute Apgar codes
                        ' read the same master through two aliases.
                        Case ENUM_SHEET.CB_CHILD  '分娩児情報
                            sqlTable = " SELECT " _
                                       & "i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.CB_SERIAL_NO," _
                                       & "MTM_CB_GENDER.GENDER_NM," _
                                       & " RTRIM(CONVERT(char, i.CHD_CB_DT , 111))  AS CHD_CB_DT," _
                                       & "i.CHD_CB_TIME," _
                                       & "MTM_BLOODTYPE.BLOODTYPE_NM," _
                                       & "MTM_RH.RH_NM," _
                                       & "i.NEWBORN_NO," _
                                       & "i.CHD_PATIENT_NO," _
                                       & "i.NEWBORN_STATURE," _
                                       & "i.NEWBORN_WEIGHT," _
                                       & "a1.APGARSCORE AS APGARSCORE1," _
                                       & "a5.APGARSCORE AS APGARSCORE5," _
                                       & "CASE i.IMMATURE WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS IMMATURE_NM," _
                                       & "CASE i.DEFORMITY WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DEFORMITY_NM," _
                                       & "CASE i.STILLBIRTH WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS STILLBIRTH_NM," _
                                       & "CASE i.CHD_CB_CHK1 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK1_NM," _
                                       & "CASE i.CHD_CB_CHK2 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK2_NM," _
                                       & "CASE i.CHD_CB_CHK3 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK3_NM," _
                                       & "CASE i.CHD_CB_CHK4 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK4_NM," _
                                       & "CASE i.CHD_CB_CHK5 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK5_NM," _
                                       & "c3.CNT_NM, c3.CNT_RNM," _
                                       & "c4.CNT_NM, c4.CNT_RNM," _
                                       & "c5.CNT_NM, c5.CNT_RNM," _
                                       & "c6.CNT_NM, c6.CNT_RNM," _
                                       & "i.CHD_REMARKS," _
                                       & "sb.SB_NO," _
                                       & "RTRIM(CONVERT(char, sb.SB_DT , 111))  AS SB_DT," _
                                       & "sb.SB_TIME," _
                                       & "sb.WEEK_COUNT," _
                                       & "MTM_CB_SB_LCT.SB_LCT_NM,MTM_CB_SB_LCT.SB_LCT_RNM," _
                                       & "CASE sb.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS SB_AUTOPSY_CHK," _
                                       & "sb.AUTOPSY_NO," _
                                       & "CASE sb.INDUCED_ABORTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS SB_INDUCED_ABORTION_CHK," _
                                       & "CASE sb.MOTHER_CMPC_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS SB_MOTHER_CMPC_CHK," _
                                       & "sb.REMARKS" _
                                       & " FROM MTW_SEARCH_WORK   AS w " _
                                       & "INNER JOIN LORRIRIA_CB_CHILD AS i " _
                                       & "        ON w.PATIENT_NO			  = i.PATIENT_NO " _
                                       & "       AND w.HSP_HISTORY_NO		  = i.HSP_HISTORY_NO " _
                                       & "       AND w.CH_NO				  = i.CH_NO" _
                                       & " LEFT JOIN LORRIRIA_CB_SB AS sb		   ON i.PATIENT_NO			  = sb.PATIENT_NO" _
                                       & "                                  AND i.HSP_HISTORY_NO		  = sb.HSP_HISTORY_NO" _
                                       & "                                  AND i.CH_NO				  = sb.CH_NO" _
                                       & "                                  AND i.CB_SERIAL_NO		  = sb.CB_SERIAL_NO" _
                                       & " LEFT JOIN MTM_CB_GENDER            ON i.GENDER_CD	      = MTM_CB_GENDER.GENDER_CD" _
                                       & " LEFT JOIN MTM_BLOODTYPE			  ON i.CHD_BLOODTYPE_CD      = MTM_BLOODTYPE.BLOODTYPE_CD" _
                                       & " LEFT JOIN MTM_RH					  ON i.CHD_RH_CD			  = MTM_RH.RH_CD" _
                                       & " LEFT JOIN MTM_CB_APGARSCORE AS a1  ON i.APGARSCORE_1MIN       = a1.APGARSCORE_CD" _
                                       & " LEFT JOIN MTM_CB_APGARSCORE AS a5  ON i.APGARSCORE_5MIN       = a5.APGARSCORE_CD" _
                                       & " LEFT JOIN MTM_CB_DIV_CNT AS c3     ON i.CB_PTN1			      = c3.CNT_CD" _
                                       & "                                    AND c3.ITEM_CD			  = '3'" _
                                       & " LEFT JOIN MTM_CB_DIV_CNT AS c4     ON i.CB_PTN2				  = c4.CNT_CD" _
                                       & "                                    AND c4.ITEM_CD			  = '4'" _
                                       & " LEFT JOIN MTM_CB_DIV_CNT AS c5     ON i.CB_PTN3				  = c5.CNT_CD" _
                                       & "                                    AND c5.ITEM_CD			  = '5'" _
                                       & " LEFT JOIN MTM_CB_DIV_CNT AS c6     ON i.CB_PTN4				  = c6.CNT_CD" _
                                       & "                                    AND c6.ITEM_CD			  = '6'" _
                                       & " LEFT JOIN MTM_CB_SB_LCT            ON sb.SB_LCT				  = MTM_CB_SB_LCT.SB_LCT_CD" _
                                       & " WHERE w.HOST_NM = @HOST_NM" _
                                       & " ORDER BY w.OUT_ORDER,i.CB_SERIAL_NO"

                        ' Paths per CH row, ordered by PATH_SERIAL_NO. The four reason codes read
                        ' MTM_VARIANCE_REASON through the aliases v1 to v4. VARIANCE_DAY goes
                        ' through the same year/month/day conversion as the date columns.
                        Case ENUM_SHEET.PATH 'パス情報
                            sqlTable = " SELECT " _
                                       & "i.PATIENT_NO," _
                                       & "i.HSP_HISTORY_NO," _
                                       & "i.CH_NO," _
                                       & "i.PATH_SERIAL_NO," _
                                       & "i.PATH_CD," _
                                       & "p.PATH_NM," _
                                       & "RTRIM(CONVERT(char, i.START_DT , 111))  AS START_DT," _
                                       & "RTRIM(CONVERT(char, i.END_DT , 111))  AS END_DT," _
                                       & "x.STAFF_NM," _
                                       & "RTRIM(CONVERT(char, i.VARIANCE_DAY , 111))  AS VARIANCE_DAY," _
                                       & "vc.VARIANCE_CHK_NM," _
                                       & "vt.VARIANCE_TYPE_NM," _
                                       & "v1.REASON_NM," _
                                       & "v2.REASON_NM," _
                                       & "v3.REASON_NM," _
                                       & "v4.REASON_NM," _
                                       & "i.REMARKS" _
                                       & " FROM MTW_SEARCH_WORK   AS w" _
                                       & " INNER JOIN LORRIRIA_PATH	  AS i	  ON w.PATIENT_NO		= i.PATIENT_NO" _
                                       & "                             AND w.HSP_HISTORY_NO	= i.HSP_HISTORY_NO" _
                                       & "                             AND w.CH_NO			= i.CH_NO" _
                                       & " LEFT JOIN MTM_PATH			  AS p	  ON i.PATH_CD		= p.PATH_CD" _
                                       & " LEFT JOIN XTM_STAFF			  AS x	  ON i.DOCTOR_CD		= x.STAFF_CD" _
                                       & " LEFT JOIN MTM_VARIANCE_CHK	  AS vc	  ON i.CHK_CD		= vc.VARIANCE_CHK_CD" _
                                       & " LEFT JOIN MTM_VARIANCE_TYPE	  AS vt	  ON i.TYPE_CD		= vt.VARIANCE_TYPE_CD" _
                                       & " LEFT JOIN MTM_VARIANCE_REASON AS v1	  ON i.REASON1_CD	= v1.REASON_CD" _
                                       & " LEFT JOIN MTM_VARIANCE_REASON AS v2	  ON i.REASON2_CD	= v2.REASON_CD" _
                                       & " LEFT JOIN MTM_VARIANCE_REASON AS v3	  ON i.REASON3_CD	= v3.REASON_CD" _
                                       & " LEFT JOIN MTM_VARIANCE_REASON AS v4	  ON i.REASON4_CD	= v4.REASON_CD" _
                                       & " WHERE w.HOST_NM = @HOST_NM" _
                                       & " ORDER BY w.OUT_ORDER,i.PATH_SERIAL_NO"

                        ' Emergency rows per CH row, ordered by EMERGENCY_SERIAL_NO. Entry and
                        ' exit methods are shown with name and short name, but severity only with
                        ' its name, so its header has a single entry.
                        Case ENUM_SHEET.EMERGENCY '救命救急情報
                            sqlTable = " SELECT  " _
                                       & "i.PATIENT_NO," _
                                       & "i.HSP_HISTORY_NO," _
                                       & "i.CH_NO," _
                                       & "i.EMERGENCY_SERIAL_NO," _
                                       & "MTM_EMERGENCY_IN_METHOD.IN_METHOD_NM,MTM_EMERGENCY_IN_METHOD.IN_METHOD_RNM," _
                                       & "RTRIM(CONVERT(char, i.ENTERING_DT , 111))  AS ENTERING_DT," _
                                       & "i.ENTERING_TIME," _
                                       & "i.ENTERING_AGE," _
                                       & "i.ENTERING_MONTH_AGE," _
                                       & "i.ENTERING_DAY_AGE," _
                                       & "MTM_EMERGENCY_OUT_METHOD.OUT_METHOD_NM,MTM_EMERGENCY_OUT_METHOD.OUT_METHOD_RNM," _
                                       & "RTRIM(CONVERT(char, i.LEAVING_DT , 111))  AS LEAVING_DT," _
                                       & "i.LEAVING_TIME," _
                                       & "i.LEAVING_AGE," _
                                       & "i.LEAVING_MONTH_AGE," _
                                       & "i.LEAVING_DAY_AGE," _
                                       & "MTM_EMERGENCY_SEVERE_DIV.SEVERE_DIV_NM," _
                                       & "i.IN_ROOM_DAYS," _
                                       & "i.MED_REQUIRED_TIME" _
                                       & " FROM MTW_SEARCH_WORK   AS w" _
                                       & " INNER JOIN LORRIRIA_EMERGENCY AS i       ON w.PATIENT_NO		= i.PATIENT_NO" _
                                       & "                                    AND w.HSP_HISTORY_NO  = i.HSP_HISTORY_NO" _
                                       & "                                    AND w.CH_NO			= i.CH_NO" _
                                       & " LEFT JOIN MTM_EMERGENCY_IN_METHOD  ON i.IN_METHOD_CD		= MTM_EMERGENCY_IN_METHOD.IN_METHOD_CD" _
                                       & " LEFT JOIN MTM_EMERGENCY_OUT_METHOD ON i.OUT_METHOD_CD	= MTM_EMERGENCY_OUT_METHOD.OUT_METHOD_CD" _
                                       & " LEFT JOIN MTM_EMERGENCY_SEVERE_DIV ON i.SEVERE_CD		= MTM_EMERGENCY_SEVERE_DIV.SEVERE_DIV_CD" _
                                       & " WHERE w.HOST_NM = @HOST_NM" _
                                       & " ORDER BY w.OUT_ORDER,i.EMERGENCY_SERIAL_NO"

                        ' Columns per MTM_INSPECT row with a non-empty ITEM_NM, in DSPORDER and
                        ' then INSPECT_CD order. Each item adds three CHK-mapped result columns
                        ' and one staff name, with four matching headers.
                        Case ENUM_SHEET.INSPECT '監査情報
                            Dim dtInspect As New DataTable
                            .setSQLDa(" SELECT INSPECT_CD,GRP_NM,ITEM_NM,DOCTOR_NM,CHKCOUNT " _
                                & " FROM MTM_INSPECT" _
                                & " WHERE MTM_INSPECT.ITEM_NM<> ''" _
                                & " ORDER BY DSPORDER,INSPECT_CD", False)
                            .execQueryDa(dtInspect)
                            Try
                                ' Cleared because the ASST2 branch of this same run leaves its
                                ' MTM_ASST2_CNT joins in sSQLJoin. Without this, those joins would
                                ' be appended to the INSPECT query.
                                sSQLJoin = Nothing
                                For Each Rw As DataRow In dtInspect.Rows
                                    ' Four headers per item: the item name with (1), (2) and (3)
                                    ' for the three results, then the doctor name. They follow the
                                    ' order of the four columns added to ItemNM(2).
                                    Header(2) = Header(2) & "," & Rw("ITEM_NM").ToString & "(1)," & Rw("ITEM_NM").ToString & "(2)," & Rw("ITEM_NM").ToString & "(3)," & Rw("DOCTOR_NM").ToString

                                    ' Each item joins XTM_STAFF under its own alias s{INSPECT_CD},
                                    ' so several items can each show a different doctor's name.
                                    sSQLJoin = sSQLJoin & String.Format("       LEFT JOIN XTM_STAFF AS s{0}               " _
                                                                        & "ON i.DOCTOR{0}_CD          = s{0}.STAFF_CD",
                                                                        Rw("INSPECT_CD").ToString)
                                    ' For INSPECT_CD 2 this adds INSPECT2_1_NM, INSPECT2_2_NM,
                                    ' INSPECT2_3_NM and s2.STAFF_NM. The join above adds "LEFT
                                    ' JOIN XTM_STAFF AS s2 ON i.DOCTOR2_CD = s2.STAFF_CD". The
                                    ' code must match the column names in LORRIRIA_INSPECT.
                                    ItemNM(2) = ItemNM(2) + String.Format(",CASE i.INSPECT{0}_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT{0}_1_NM,CASE i.INSPECT{0}_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT{0}_2_NM,CASE i.INSPECT{0}_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT{0}_3_NM,s{0}.STAFF_NM",
                                                                          Rw("INSPECT_CD").ToString)
                                Next

                            Finally
                            End Try
                            dtInspect.Clear()

                            ' The fixed part reads three audit dates, the finishing flag and its
                            ' date, and the auditor's name. {0} adds the per-item columns and {1}
                            ' the per-item staff joins, both built in the loop above.
                            sqlTable = String.Format("SELECT i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO, RTRIM(CONVERT(char, i.INSPECT1_DT , 111))  AS INSPECT1_DT, RTRIM(CONVERT(char, i.INSPECT2_DT , 111))  AS INSPECT2_DT, RTRIM(CONVERT(char, i.INSPECT3_DT , 111))  AS INSPECT3_DT,CASE i.FINISHING_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS FINISHING_FLG_NM, RTRIM(CONVERT(char, i.INSPECT_FINISHING_DT , 111))  AS INSPECT_FINISHING_DT,XTM_STAFF.STAFF_NM {0}" _
                                                      & " FROM MTW_SEARCH_WORK   AS w   " _
                                                      & "   INNER JOIN LORRIRIA_INSPECT AS i                  " _
                                                      & "           ON w.PATIENT_NO                      = i.PATIENT_NO " _
                                                      & "          AND w.HSP_HISTORY_NO                  = i.HSP_HISTORY_NO " _
                                                      & "          AND w.CH_NO                           = i.CH_NO" _
                                                      & " LEFT JOIN XTM_STAFF                           " _
                                                      & "                   ON i.AUDITOR_CD                      = XTM_STAFF.STAFF_CD {1}" _
                                                      & " WHERE w.HOST_NM = @HOST_NM" _
                                                      & " ORDER BY w.OUT_ORDER", ItemNM(2), sSQLJoin)

                    End Select

                    ' Shared execution for every sheet. The statement is set first, then every
                    ' parameter that any of the queries uses is bound, whether or not this sheet's
                    ' SQL refers to it, and the query is executed last.
                    .setSQLDa(sqlTable, False)
                    Dim DtWk As New DataTable

                    ' A new table for each sheet, so that no rows from an earlier run stay in
                    ' dtData.
                    dtData(itm) = New DataTable()

                    '文字列の場合
                    .setParamDa("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)
                    ' Limits every query to the work rows stored under clsConst.CST_HOST_NM in
                    ' MTW_SEARCH_WORK.
                    .setValDa("@HOST_NM", clsConst.CST_HOST_NM)
                    .setParamDa("@FLG_ON", clsDB.Enum_dbType.dbInt)
                    ' @FLG_ON and @FLG_CD_ON are bound to -1, while @CHK_CD_ON and @CHK_CD_OFF are
                    ' bound to 1 and 0. Flag columns and check columns are matched against
                    ' different codes, so a new CASE must use the pair that fits its column.
                    .setValDa("@FLG_ON", -1, False)

                    .setParamDa("@CHK_CD_ON", clsDB.Enum_dbType.dbInt)
                    .setParamDa("@CHK_CD_OFF", clsDB.Enum_dbType.dbInt)
                    .setValDa("@CHK_CD_ON", 1, False)
                    .setValDa("@CHK_CD_OFF", 0, False)


                    .setParamDa("@CHK_NM_ON", clsDB.Enum_dbType.dbNVarChar)
                    .setParamDa("@CHK_NM_OFF", clsDB.Enum_dbType.dbNVarChar)

                    ' The texts for the check codes come from clsConst.getExist() and are picked
                    ' by the ChkOn and ChkOff index through clsMRPCOMMON.getDtItem. DtWk is
                    ' reloaded on each sheet pass.
                    DtWk = clsConst.getExist()
                    .setValDa("@CHK_NM_ON", clsMRPCOMMON.getDtItem(DtWk, clsConst.Enum_Chk.ChkOn))
                    .setValDa("@CHK_NM_OFF", clsMRPCOMMON.getDtItem(DtWk, clsConst.Enum_Chk.ChkOff))

                    .setParamDa("@FLG_CD_ON", clsDB.Enum_dbType.dbInt)
                    .setValDa("@FLG_CD_ON", -1, False)
                    .setParamDa("@FLG_NM_ON", clsDB.Enum_dbType.dbNVarChar)
                    ' Text shown for a set flag, taken from clsConst.getCheckBox(). There is no
                    ' text for an unset flag: the flag CASE expressions have no other branch, so
                    ' any value except -1 gives NULL.
                    .setValDa("@FLG_NM_ON", clsMRPCOMMON.getDtItem(clsConst.getCheckBox(), clsConst.Enum_CheckBox_Flg.CheckOn))


                    Select Case itm
                        ' Only the HSP and CH queries use the two FIXED_DEPT_CHANGE parameters, in
                        ' c1 to c5 and in FDC and TDC. Both are bound to 1.
                        Case ENUM_SHEET.HSP, ENUM_SHEET.CH
                            .setParamDa("@FIXED_DEPT_CHANGE_HSP", clsDB.Enum_dbType.dbNVarChar)
                            .setValDa("@FIXED_DEPT_CHANGE_HSP", 1, False)
                            .setParamDa("@FIXED_DEPT_CHANGE_OUT", clsDB.Enum_dbType.dbNVarChar)
                            .setValDa("@FIXED_DEPT_CHANGE_OUT", 1, False)

                    End Select
                    Select Case itm
                        ' @FIXED_CD is used only by the da subquery of the CH query.
                        Case ENUM_SHEET.CH
                            .setParamDa("@FIXED_CD", clsDB.Enum_dbType.dbNVarChar)
                            .setValDa("@FIXED_CD", 1, False)
                    End Select


                    ' Executes into the table created for this sheet above.
                    .execQueryDa(dtData(itm))
                    DtWk = Nothing


                    ' Cleared so that the next MED_COST or OTHER_DEPT pass starts its column list
                    ' from nothing.
                    sSQL = Nothing
                Next

            End With
            End Using

            ' Reached once all sheet queries have run; a failure anywhere before this leaves
            ' through the Catch and is rethrown.
            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function
    ''' <summary>
    ''' 各シートにデータ設定
    ''' </summary>
    ''' <param name="xlApp">エクセルアプリケーション</param>
    ''' <param name="xlOSheets">エクセルシート一覧</param>
    ''' <param name="posHome">EXCELのポジション</param>
    ''' <param name="datKey">患者番号・担当番号</param>
    ''' <remarks></remarks>
    Private Sub setSheetAll(ByRef xlApp As clsExcel, ByRef xlOSheets As clsExcelSheets _
                         , ByRef posHome As clsExcel.PosInfo, datKey As datMRP050E010_Key)
        ' Writes every sheet for one CH row, given as datKey. For each sheet it selects the dtData
        ' rows for that key and writes them below a header row from getAllHeaderAry; when nothing
        ' matches, only the header is written. It must run after getAllSqlData, since dtData and
        ' the dynamic Header entries both come from it.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
                        "setSheetAll", "診療情報管理", CST_LOG_CLASS, "各シートにデータ設定 START")

        Try

            ' One range helper serves all sheets. A clsExcelSheet is created and disposed for each
            ' sheet inside the loop.
            Using xlFS As New clsExcelRange
                For Each itm As ENUM_SHEET In [Enum].GetValues(GetType(ENUM_SHEET))

                    Dim dt As New DataTable
                    Dim Rw() As DataRow = Nothing
                    Using xlOS As New clsExcelSheet

                    ' The filter scope differs by sheet: BASIC filters by patient, DATH by patient
                    ' and only for some rows, HSP by patient and stay, and all others by patient,
                    ' stay and CH. PATIENT_NO is quoted in the filter while HSP_HISTORY_NO and
                    ' CH_NO are not, so datHSP_NO and datCH_NO must hold numeric text.
                    Select Case itm
                        Case ENUM_SHEET.BASIC
                            Rw = dtData(itm).Select(String.Format("PATIENT_NO = '{0}'", datKey.datPATIENT_NO))

                        Case ENUM_SHEET.DATH
                            ' The death sheet is filled only when the CH row's FIXED_CD is 3;
                            ' otherwise Rw stays Nothing and the sheet gets only its header.
                            ' String.IsNullOrEmpty is checked first because comparing an empty
                            ' string with 3 would make VB convert "" to a number, which throws.
                            If Not String.IsNullOrEmpty(datKey.datFIXED_CD) AndAlso datKey.datFIXED_CD = 3 Then
                                Rw = dtData(itm).Select(String.Format("PATIENT_NO = '{0}'", datKey.datPATIENT_NO))
                            End If

                        Case ENUM_SHEET.HSP
                            ' HSP rows are keyed by patient and stay, so every CH row of the same
                            ' stay shows the same HSP line.
                            Rw = dtData(itm).Select(String.Format("PATIENT_NO = '{0}' AND HSP_HISTORY_NO = {1}",
                                                                  datKey.datPATIENT_NO, datKey.datHSP_NO))

                        Case Else
                            Rw = dtData(itm).Select(String.Format("PATIENT_NO = '{0}' AND HSP_HISTORY_NO = {1} AND CH_NO = {2}",
                                                                  datKey.datPATIENT_NO, datKey.datHSP_NO, datKey.datCH_NO))
                    End Select


                    ' CopyToDataTable throws when the row array is empty, so a key with no rows
                    ' uses Clone instead. Clone copies only the columns, and the sheet then
                    ' receives its header and no data.
                    If Rw Is Nothing OrElse Rw.Length = 0 Then
                        dt = dtData(itm).Clone()
                    Else
                        dt = Rw.CopyToDataTable()
                    End If

                    ' FIXED_CD was selected only for the DATH check. Removing it from this
                    ' per-sheet copy makes the column count match the CH header, while dtData
                    ' keeps the column for exeExcel.
                    If itm = ENUM_SHEET.CH Then
                        dt.Columns.Remove("FIXED_CD")

                    End If

                    ' The target sheet is found by its template name and cleared before the new
                    ' content is written.
                    xlOS.SetSheet(xlOSheets, SheetName(itm))
                    xlOS.ClearContents()
                    ' Applies a format over as many columns as the table has, starting at column
                    ' A, using "@", which is Excel's text format code.
                    Call setFormat(xlApp, xlFS, xlOS, posHome, clsExcelFunc.Enum_PosX.pA, dt.Columns.Count, 1, "@")
                    'シートの内容を設定
                    Call setSheetFormat(xlApp, xlFS, xlOS, posHome, dt)
                    ' The header and the data both take their width from dt.Columns.Count, so the
                    ' header string must have exactly one entry per column. getAllHeaderAry is
                    ' asked for the whole string, starting at entry 0.
                    xlFS.SetAreaValue(xlOS.Worksheet, 1, 1, dt.Columns.Count, 1, getAllHeaderAry(itm, 0)) '1行目にタイトルを作成
                    ' Data starts in row 2, below the header. With 3 matching rows the area spans
                    ' rows 2 to 4.
                    xlFS.SetAreaValue(xlOS.Worksheet, 1, 2, dt.Columns.Count, dt.Rows.Count + 1, cnvDt2Ary(dt, 0))
                    dt = Nothing
                    End Using
                Next
            End Using

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' タイトル部をストリングの二次元配列に
    ''' </summary>
    ''' <param name="Hedder"></param>
    ''' <param name="StratCol">タイトル部の開始列位置</param>
    ''' <param name="CntCol">タイトル部の列数</param>
    ''' <remarks></remarks>
    Private Function getAllHeaderAry(ByVal Hedder As ENUM_SHEET, Optional ByVal StratCol As Integer = 0, Optional ByVal CntCol As Integer = -1) As String(,)
        ' Builds the one-row header array for a sheet. Fixed sheets use a literal comma list. HSP,
        ' CH, MED_COST, OTHER_DEPT, CB and CB_CHILD add names read from master tables, and ASST1,
        ' ASST2 and INSPECT append the Header entries left by getAllSqlData. It opens its own
        ' connection and runs once per sheet for every exported CH row.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
                        "getHeaderAry", "診療情報管理", CST_LOG_CLASS, "データ部タイトル取得 START")

        Dim sColH As String = Nothing
        Dim sColH2 As String = Nothing
        Dim sColH3 As String = Nothing
        Try

            ' dt is reused for every lookup in this method and cleared after each one, so the rows
            ' of one lookup never reach the next Select.
            Using db As New clsDB(clsSysMst.ctlConfigData, False), dt As New DataTable
            With db

                Dim ColHeader() As String
                Dim HeaderAry(,) As String

                Dim RwSET() As DataRow
                Dim iCol As Integer

                Dim AryIndex As Integer

                Select Case Hedder
                    Case ENUM_SHEET.BASIC
                        ' Fixed header lists such as this one must keep one entry per column of
                        ' the matching query, in select order, because setSheetAll writes the
                        ' header and the data at the same width.
                        sColH = "患者番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,輸血歴有無,関連患者番号,コメント,喫煙有無,吸い始め年齢,やめた年齢,喫煙本数,喫煙年数,飲酒有無,妊娠歴有無,妊娠回数,出産歴有無,出産回数,初潮年齢,閉経年齢,初回来院日,最終来院日,最終受診科,最終受診科(略称),最終退院日,国籍,国籍(略称),出生地,出生地住所,連絡先氏名,連絡先郵便番号,連絡先住所,連絡先電話番号,連絡先続柄,連絡先続柄(略称)"

                    Case ENUM_SHEET.DATH
                        sColH = "患者番号,死亡場所,死亡場所(略称),死亡場所コメント,死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号,原死因ICD10コード,原死因病名、外因,直接死因ICD10コード,直接死因病名,院外死亡病院１コード,院外死亡病名１,院外死亡病名２コード,院外死亡病名２,コメント"

                    Case ENUM_SHEET.HSP
                        .setSQLDa("SELECT ITEM_CD,ITEM_RNM,ITEM_NM" _
                                & "  FROM MTM_HSP_ITM" _
                                & " WHERE ITEM_NM <> ''", False)
                        .execQueryDa(dt)
                        Try
                            ' Six free items with ITEM_CD '001' to '006'. Each adds a name and a
                            ' short name, matching H_FREE1 to H_FREE6 in the HSP query.
                            For Each wcd As String In {"001", "002", "003", "004", "005", "006"}
                                RwSET = dt.Select("ITEM_CD='" & wcd & "'")
                                If Not RwSET Is Nothing AndAlso RwSET.Length >= 1 Then
                                    sColH2 = sColH2 & String.Format(",{0},{1}", RwSET(0).Item("ITEM_NM").ToString, RwSET(0).Item("ITEM_RNM").ToString)
                                Else
                                    ' A missing or unnamed item adds two empty headers, so the
                                    ' later columns keep their positions.
                                    sColH2 = sColH2 & ",,"
                                End If
                            Next
                        Finally
                            RwSET = Nothing
                        End Try

                        dt.Clear()
                        ' The entry after 入退院歴番号 comes from environment setting ENV_00001 and
                        ' heads the BYOREKI_NO column. {1} places the six free-item pairs after
                        ' 院内感染有無, where the query has H_FREE1 to H_FREE6.
                        sColH = String.Format("患者番号,入退院歴番号,{0},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時刻,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),予定緊急,時間外フラグ,救急車搬送有無,入院目的,入院目的(略称),退院日,退院時刻,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数,入院形態,入院形態(略称),身長,体重,再入院フラグ,前回自他院,前回退院日,同一疾病自院再入院フラグ,同一疾病自院前回退院日,医療費合計,ＤＰＣ,備考,転科有無,兼科有無,治験有無,院内感染有無{1},診療科１,診療科１(略称),診療科１開始日,診療科２,診療科２(略称),診療科２開始日,診療科３,診療科３(略称),診療科３開始日,診療科４,診療科４(略称),診療科４開始日,診療科５,診療科５(略称),診療科５開始日", _
                                              clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00001), sColH2)

                    Case ENUM_SHEET.CH
                        ' Infection names for codes '1' to '6', one query each, heading
                        ' INFECTION_FLG_NM1 to INFECTION_FLG_NM6. An unknown code leaves an empty
                        ' header, so the count stays at six.
                        For j As Integer = 1 To 6
                            .setSQLDa(String.Format("SELECT INFECTION_NM FROM MTM_INFECTION WHERE INFECTION_CD='{0}'", j), False)
                            .execQueryDa(dt)
                            If dt.Rows.Count <> 0 Then
                                sColH2 = sColH2 & "," & dt.Rows(0).Item(0)
                            Else
                                sColH2 = sColH2 & ","
                            End If
                            dt.Clear()
                        Next
                        ' {0} is the ENV_00001 label for BYOREKI_NO, as in HSP, and {1} is the six
                        ' infection names. There is no entry for FIXED_CD, because setSheetAll
                        ' removes that column from the data.
                        sColH = String.Format("患者番号,入退院歴番号,科歴番号,入院フラグ,退院フラグ,主科フラグ,{0},診療科,診療科(略称),転科元名,転科元名(略称),転科先名,転科先名(略称),病棟,病棟(略称),医師,郵便番号,診療圏,診療圏(略称),住所,電話番号,開始日,開始時刻,開始時年齢,開始時月齢,開始時日齢,開始経路,開始経路(略称),予定緊急,時間外フラグ,救急車搬送有無,入院目的,入院目的(略称),終了日,終了時刻,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称),終了転帰,終了転帰(略称),在院日数,入院形態,入院形態(略称),身長,体重,再入院フラグ,前回自他院,前回退院日,同一疾病自院再入院フラグ,同一疾病自院前回退院日,医療費合計,輸血有無,手術有無,治験有無,院内感染,対診有無,初診日,紹介状有無,紹介元名,紹介元医師名,紹介先名,紹介先医師名{1},感染症その他,アレルギー１,アレルギー２,アレルギー３,アレルギー４,アレルギー５,アレルギー６,アレルギーその他,現職,現職(略称),既職,既職(略称),ＤＰＣ,備考,保険１,保険１(略称),保険２,保険２(略称),保険３,保険３(略称),世帯主,続柄,続柄(略称),同居状況,コメント,がん登録数,がん登録予定数,登録状況,登録状況(略称),登録完了日,登録者,統計対象外フラグ,病名数,手術数,治療処置数,検査数,補足項目１数,補足項目２数,分娩数,救命救急数,対診科数,医療費数,パス数,主病名ＩＣＤ１０コード,主病名", _
                                              clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00001), sColH2)


                    Case ENUM_SHEET.WARD
                        ' The first entry is 患者番号 followed by a tab character, and it is written
                        ' to the header cell as is.
                        sColH = "患者番号" & vbTab & ",入退院歴番号,科歴番号,病棟連番,主病棟フラグ,病棟名,病棟名(略称),病棟開始日,病棟終了日,病棟日数" 'Vbtabに変更

                    Case ENUM_SHEET.DOCTOR
                        sColH = "患者番号,入退院歴番号,科歴番号,医師連番,代表医師フラグ,医師区分,医師区分(略称),医師名,担当開始日,担当終了日"

                    Case ENUM_SHEET.MED_COST
                        ' MED_COST_CD is compared, unquoted, with the zero-padded text "01" to
                        ' "45", one query per column. A missing code gives an empty header, so the
                        ' count stays at CST_MED_COL_CNT.
                        For j As Integer = 1 To CST_MED_COL_CNT
                            .setSQLDa(String.Format("SELECT MED_COST_NM FROM MTM_MED_COST_ITM WHERE MED_COST_CD={0}", j.ToString("00")), False)
                            .execQueryDa(dt)
                            If dt.Rows.Count <> 0 Then
                                sColH2 = sColH2 & "," & dt.Rows(0).Item(0)
                            Else
                                sColH2 = sColH2 & ","
                            End If
                            dt.Clear()
                        Next
                        ' Three key headers followed by CST_MED_COL_CNT cost names, which matches
                        ' the three keys and MED_COST01 to MED_COST45 of the query.
                        sColH = String.Format("患者番号,入退院歴番号,科歴番号{0}", sColH2)

                    Case ENUM_SHEET.OTHER_DEPT
                        ' Same pattern as MED_COST, but the code is quoted ('01' to '52') and the
                        ' names come from MTM_OTHER_DEPT.
                        For j As Integer = 1 To CST_DEPT_COL_CNT
                            .setSQLDa(String.Format("SELECT OTHER_DEPT_NM FROM MTM_OTHER_DEPT WHERE OTHER_DEPT_CD='{0}'", j.ToString("00")), False)
                            .execQueryDa(dt)
                            If dt.Rows.Count <> 0 Then
                                sColH2 = sColH2 & "," & dt.Rows(0).Item(0)
                            Else
                                sColH2 = sColH2 & ","
                            End If
                            dt.Clear()
                        Next
                        sColH = String.Format("患者番号,入退院歴番号,科歴番号{0}", sColH2)
                    Case ENUM_SHEET.ASST1
                        ' Header(0) already holds CST_AST1_COL_CNT or more entries, padded with
                        ' blanks, so this header matches the padded ASST1 select list.
                        sColH = String.Format("患者番号,入退院歴番号,科歴番号{0}", Header(0))

                    Case ENUM_SHEET.ASST2
                        ' Header(1) has two entries for each ITEM_TYPE 5 item and one for every
                        ' other item, in the same order as ItemNM(1).
                        sColH = String.Format("患者番号,入退院歴番号,科歴番号{0}", Header(1))
                    Case ENUM_SHEET.DISEASE
                        sColH = "患者番号,入退院歴番号,科歴番号,病名連番,入院契機病名フラグ,医療資源投入１病名フラグ,医療資源投入２病名フラグ,入院時併存フラグ,入院後発症フラグ,現死因病名フラグ,直接死因病名フラグ,病名区分,病名区分(略称),ＩＣＤ１０コード,病名,診断日,発症日,終了日,病名転帰,病名転帰(略称),複数分類コード,ＩＣＤ９コード,備考１,備考２,外因分類コード,外因分類,外因４桁目コード,外因４桁細分類,死因外因フラグ,標本番号,ＩＣＤＯ形態コード,ＩＣＤＯ形態名,ＩＣＤＯ形態６桁目コード,ＩＣＤＯ形態６桁目分類,がん登録状況,がん登録状況(略称),がん登録抽出日"

                    Case ENUM_SHEET.OPE
                        sColH = "患者番号,入退院歴番号,科歴番号,手術連番,手術区分,手術区分(略称),ＩＣＤ９ＣＭコード,点数表コード,手術名,手術開始日,手術開始時刻,手術終了日,手術終了時刻,手術所要時間,手術時年齢,手術時月齢,手術時日齢,手術予定緊急,手術時間外フラグ,ASA-PS,ASA-PS(略称),麻酔区分１,麻酔区分１(略称),麻酔区分２,麻酔区分２(略称),麻酔時間,出血量,輸血量,術後合併症有無,術前日数,術後日数,補助区分１,補助区分１(略称),補助区分２,補助区分２(略称),手術回数,手術側数,備考１,備考２,対応病名ICDコード,対応病名"

                    Case ENUM_SHEET.OPE_DOCTOR
                        sColH = "患者番号,入退院歴番号,科歴番号,手術連番,手術医師連番,手術医師区分コード,手術医師区分,手術医師区分(略称),医師コード,医師名"

                    Case ENUM_SHEET.CARE
                        sColH = "患者番号,入退院歴番号,科歴番号,治療処置連番,治療処置区分,治療処置区分(略称),ＩＣＤ９ＣＭコード,点数表コード,治療処置名,実施日,補助区分,補助区分(略称),備考１,備考２"

                    Case ENUM_SHEET.TEST
                        sColH = " 患者番号,入退院歴番号,科歴番号,検査連番,検査区分,検査区分(略称),ＩＣＤ９ＣＭコード,点数表コード,検査名,実施日,補助区分,補助区分(略称),備考１,備考２"

                    Case ENUM_SHEET.CB
                        '分娩実施契機1
                        '妊娠合併症1
                        '出産状況1
                        '異常出産状況1
                        .setSQLDa("SELECT ITEM_CD,ITEM_NM,ITEM_RNM FROM MTM_CB_CHK_ITM", False)
                        .execQueryDa(dt)
                        Try
                            ' Check items '11' to '13' give one header each for CB_CHK1 to
                            ' CB_CHK3. A missing item still adds one empty entry.
                            For Each wcd As String In {"11", "12", "13"}
                                RwSET = dt.Select("ITEM_CD='" & wcd & "'")
                                If Not RwSET Is Nothing AndAlso RwSET.Length >= 1 Then
                                    sColH2 = sColH2 & String.Format(",{0}", RwSET(0).Item("ITEM_NM").ToString)
                                Else
                                    sColH2 = sColH2 & ","
                                End If
                            Next
                        Finally
                            dt.Clear()
                            RwSET = Nothing
                        End Try

                        .setSQLDa("SELECT ITEM_CD,ITEM_NM,ITEM_RNM FROM MTM_CB_DIV_ITM", False)
                        .execQueryDa(dt)
                        Try
                            ' Division items '1', '2', '7' and '8' give a name and short-name pair
                            ' for each of c1, c2, c7 and c8.
                            For Each wcd As String In {"1", "2", "7", "8"}
                                RwSET = dt.Select("ITEM_CD='" & wcd & "'")
                                If Not RwSET Is Nothing AndAlso RwSET.Length >= 1 Then
                                    sColH3 = sColH3 & String.Format(",{0},{1}", RwSET(0).Item("ITEM_NM").ToString, RwSET(0).Item("ITEM_RNM").ToString)
                                Else
                                    sColH3 = sColH3 & ",,"
                                End If
                            Next
                        Finally
                            dt.Clear()
                            RwSET = Nothing
                        End Try

                        ' {1} (the division pairs) follows 児数, where the query has c1 to c8. {0}
                        ' (the check items) follows 流産フラグ, where the query has CB_CHK1 to CB_CHK3.
                        sColH = String.Format("患者番号,入退院歴番号,科歴番号,分娩日,分娩時年齢,分娩時月齢,在胎週数,在胎日数,児数{1},出血量,帝王切開区分,早産フラグ,流産フラグ{0},備考", sColH2, sColH3)
                    Case ENUM_SHEET.CB_CHILD
                        .setSQLDa("SELECT ITEM_CD,ITEM_NM,ITEM_RNM FROM MTM_CB_CHK_ITM", False)
                        '分娩実施契機2
                        '妊娠合併症2
                        '子合併症各
                        .execQueryDa(dt)
                        Try
                            ' Items '21' to '25' head CHD_CB_CHK1 to CHD_CB_CHK5, one entry each.
                            For Each wcd As String In {"21", "22", "23", "24", "25"}
                                RwSET = dt.Select("ITEM_CD='" & wcd & "'")
                                If Not RwSET Is Nothing AndAlso RwSET.Length >= 1 Then
                                    sColH2 = sColH2 & String.Format(",{0}", RwSET(0).Item("ITEM_NM").ToString)
                                Else
                                    sColH2 = sColH2 & ","
                                End If
                            Next
                        Finally
                            dt.Clear()
                            RwSET = Nothing
                        End Try

                        .setSQLDa("SELECT ITEM_CD,ITEM_NM,ITEM_RNM FROM MTM_CB_DIV_ITM", False)
                        .execQueryDa(dt)
                        Try
                            ' Items '3' to '6' give name and short-name pairs for c3 to c6 of the
                            ' CB_CHILD query.
                            For Each wcd As String In {"3", "4", "5", "6"}
                                RwSET = dt.Select("ITEM_CD='" & wcd & "'")
                                If Not RwSET Is Nothing AndAlso RwSET.Length >= 1 Then
                                    sColH3 = sColH3 & String.Format(",{0},{1}", RwSET(0).Item("ITEM_NM").ToString, RwSET(0).Item("ITEM_RNM").ToString)
                                Else
                                    sColH3 = sColH3 & ",,"
                                End If
                            Next
                        Finally
                            dt.Clear()
                            RwSET = Nothing
                        End Try

                        ' {0} and {1} follow 死産 in the same order as the query, which lists the
                        ' five check columns and then the four c3 to c6 pairs.
                        sColH = String.Format("患者番号,入退院歴番号,科歴番号,分娩児連番,子性別,分娩日,分娩時刻,血液型,Ｒｈ,新生児番号,患者番号,新生児身長,新生児体重,アプガー指数１分名,アプガー指数５分名,未熟,奇形,死産{0}{1},備考,死産番号,死産日,死産時刻,週数,死産場所,死産場所(略称),剖検有無,剖検番号,人工中絶有無,母体合併症有無,コメント", sColH2, sColH3)

                    Case ENUM_SHEET.PATH
                        sColH = "患者番号,入退院歴番号,科歴番号,パス連番,パスコード,パス名,適用開始日,適用終了日,指示医師名,バリアンス日,バリアンス有無,バリアンス種類,理由１,理由２,理由３,理由４,コメント"

                    Case ENUM_SHEET.EMERGENCY
                        sColH = " 患者番号,入退院歴番号,科歴番号,救命救急連番,入法,入法(略称),入室日,入室時刻,入室時年齢,入室時月齢,入室時日齢,出法,出法(略称),退室日,退室時刻,退室時年齢,退室時月齢,退室時日齢,重症区分,在室日数,救命所要時間"

                    Case ENUM_SHEET.INSPECT
                        ' Header(2) holds four entries per MTM_INSPECT item, appended after the
                        ' nine fixed audit headers.
                        sColH = String.Format("患者番号,入退院歴番号,科歴番号,監査日１,監査日２,監査日３,監査完了フラグ,監査完了日,監査人名{0}", Header(2))
                End Select

                ' Header names must not contain commas: every comma starts a new header cell and
                ' shifts the names after it by one column.
                ColHeader = sColH.Split(",")

                ' CntCol = -1 means "up to the end". Example: with 10 entries and StratCol 0,
                ' CntCol becomes 10, then 9 after the decrement, so HeaderAry is (0, 0 To 9) and
                ' receives all ten names.
                If CntCol = -1 Then
                    CntCol = ColHeader.Length - StratCol
                End If

                CntCol = CntCol - 1
                ' One row by CntCol + 1 columns, which is the shape SetAreaValue writes into row
                ' 1.
                ReDim HeaderAry(0, CntCol)
                AryIndex = 0
                Try
                    For iCol = StratCol To StratCol + CntCol
                        HeaderAry(0, AryIndex) = ColHeader(iCol)
                        AryIndex = AryIndex + 1
                    Next

                    Return HeaderAry

                Catch err As Exception
                    Throw
                Finally
                    ' Return evaluates HeaderAry before the Finally runs, so setting the locals to
                    ' Nothing here does not change what the caller receives.
                    ColHeader = Nothing
                    HeaderAry = Nothing

                End Try

            End With
            End Using


        Catch ex As Exception
            Throw
        Finally
            sColH = Nothing
            sColH2 = Nothing
            sColH3 = Nothing
        End Try

    End Function
    ''' <summary>
    ''' ワークの作成
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub setWork(db As clsDB, ByRef pDgv As DataGridView, Optional type As clsMakeWork.ENUM_SEARCH_WORK_KEY = clsMakeWork.ENUM_SEARCH_WORK_KEY.AUTO)
        ' Fills MTW_SEARCH_WORK through clsMakeWork on the connection getAllSqlData is using. It
        ' reads the grid rows when the constructor was given a grid, and otherwise the stored
        ' patient, stay and CH numbers. The AUTO key type is passed only on the grid branch.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
                        "setWork", "診療情報管理", CST_LOG_CLASS, "ワークの作成 START")

        Try

            Using msw As New clsMakeWork

                ' Me.pDgv is the field set by the constructor. getAllSqlData passes that same
                ' field as pDgv, so the test and the call refer to one grid.
                If Not Me.pDgv Is Nothing Then
                    Call msw.setSearchWork(db, pDgv, type)
                Else
                    Call msw.setSearchWork(db, pPatientNo, pHspNo, pChNo)
                End If

            End Using

        Catch ex As Exception
            Throw
        End Try

    End Sub
    ''' <summary>
    '''  出力・プレビュー処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function exeExcel() As Boolean
        ' Entry point. It checks the print settings and the template, loads all data, then builds
        ' one set of sheets per CH row. It returns False without opening Excel when the settings
        ' record is missing, a template sheet is missing, or no CH rows exist; exceptions are
        ' rethrown after the Excel objects are flagged.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
                        "exeExcel", "診療情報管理", CST_LOG_CLASS, "出力・プレビュー処理 START")

        Dim cls As clsCom
        Dim excelFunc As clsExcelFunc
        Dim excelSetting As clsXTM_PRINTSETTING_EXCEL
        Dim datKey As datMRP050E010_Key
        Dim dr As datXTM_PRINTSETTING_EXCEL_OneRec = Nothing

        Try

            cls = New clsCom
            excelSetting = New clsXTM_PRINTSETTING_EXCEL
            excelFunc = New clsExcelFunc
            ' Settings record for this form and class. dr supplies SHEET_NM, the sheet shown or
            ' printed, and NUMBERPRINTED, which is passed to putPrintOut.
            dr = excelSetting.getChkExcelSettingOneRec(pForm.Name, Me.GetType.Name, pTempFile, Nothing)
            If dr Is Nothing Then
                Return False
            End If

            'シートの存在チェックを行う
            If SheetName IsNot Nothing AndAlso SheetName.Length > 0 AndAlso _
                Not chkSheetName(excelFunc.getSheetNames(pTempFile), SheetName) Then
                Return False
            End If

            ' This call rebuilds the work table and runs every sheet query; it must come before
            ' the CH checks below, which read its result.
            If getAllSqlData() = False Then
                Return False
            End If
            ' The CH table drives the loop below, so an empty one ends the run with message E0004.
            If dtData(ENUM_SHEET.CH) Is Nothing OrElse dtData(ENUM_SHEET.CH).Rows.Count = 0 Then
                Call clsSysMst.showMsgEx("E0004", New String() {})
                Return False

            End If

            ' More than 10000 CH rows raises message I0023 with 10000 and 10001 as arguments; the
            ' export still goes on with all rows.
            If dtData(ENUM_SHEET.CH).Rows.Count > 10000L Then
                Call pForm.showMsg("I0023", CStr(10000L), CStr(10001L), Nothing)
            End If

            'EXCEL起動
            Using xlApp As New clsExcel(pPrint) _
                 , xlBooks As New clsExcelBooks(xlApp, False) _
                 , xlBook As New clsExcelBook(xlBooks, False)


                Try

                    ' One pass per CH row, in OUT_ORDER. Each pass rebuilds the workbook's sheets
                    ' from the template, so the previous row's content is gone before setSheetAll
                    ' writes.
                    For Each PatientRow As DataRow In dtData(ENUM_SHEET.CH).Rows
                        'データテーブルの読込
                        datKey = New datMRP050E010_Key()

                        Using xlOSheets As New clsExcelSheets(xlBook) _
                            , xlOSheet As New clsExcelSheet

                            ' A new workbook can have no sheets at this point, so one is added.
                            ' Otherwise one sheet is added and every sheet from the last down to
                            ' position 2 is deleted, leaving one placeholder at position 1.
                            If xlOSheets.Count = 0 Then
                                ' テンプレートを読込み前の時点で1枚
                                xlOSheets.Add()
                            Else
                                xlOSheets.Add()
                                '初期処理
                                Dim intCount As Integer = xlOSheets.Count
                                ' Deletion runs from the highest index down, so the indexes still
                                ' to be deleted stay valid while sheets are removed.
                                While intCount >= 2
                                    xlOSheet.SetSheet(xlOSheets, intCount)
                                    xlOSheet.Delete()
                                    intCount = intCount - 1
                                End While
                            End If

                            ' The placeholder is needed because a workbook must keep at least one
                            ' sheet. The template sheets are copied after it, and then it is
                            ' deleted.
                            xlOSheet.SetSheet(xlOSheets, 1) '切り離し先取得

                            ' Opens the template file pTempFile as a separate book and copies all
                            ' of its sheets after the placeholder. The template book is disposed
                            ' at End Using.
                            Using xlSheetData As New clsExcelBook(xlBooks, pTempFile, True) _
                                 , xlgOSheets As New clsExcelSheets(xlSheetData)
                                xlgOSheets.CopyAfterSheets(xlOSheet)
                            End Using

                            ' After the copy, position 1 still holds the placeholder, and deleting
                            ' it leaves only the template sheets.
                            xlOSheet.SetSheet(xlOSheets, 1) '切り離し先取得 
                            xlOSheet.Delete()

                            ' The key values are read as text from the current CH row and used by
                            ' setSheetAll in its row filters.
                            datKey.datPATIENT_NO = PatientRow("PATIENT_NO").ToString
                            datKey.datHSP_NO = PatientRow("HSP_HISTORY_NO").ToString
                            datKey.datCH_NO = PatientRow("CH_NO").ToString
                            ' FIXED_CD is still present here, because setSheetAll removes it only
                            ' from its per-sheet copy of the data.
                            datKey.datFIXED_CD = PatientRow("FIXED_CD").ToString

                            'EXCEL形式に変換して書き込む
                            setSheetAll(xlApp, xlOSheets, New clsExcel.PosInfo(1, 1), datKey)

                            ' Selects the sheet named in the settings record, for printing or
                            ' display.
                            xlOSheet.SetSheet(xlOSheets, dr.SHEET_NM)
                            xlOSheet.SheetSelect()

                            xlOSheet.setRightFooter(Nothing)

                            ' Print mode prints this row's sheet and goes on to the next CH row.
                            If pPrint Then
                                '印刷する
                                xlOSheet.putPrintOut(dr.NUMBERPRINTED)
                            Else
                                'プレビューの場合は全シート表示
                                xlApp.setVisible(True, pForm)
                                ' Preview shows Excel and leaves the loop, so only the first CH
                                ' row is displayed.
                                Exit For
                            End If
                        End Using
                    Next

                    ' After printing, the book is closed and not left open.
                    If pPrint Then
                        '印刷する場合は保存しない
                        xlBook.Close()
                    End If


                Catch ex As Exception
                    ' Each Excel wrapper is flagged with setError before the exception is rethrown
                    ' and the Using block disposes them.
                    xlApp.setError()
                    xlBooks.setError()
                    xlBook.setError()

                    Throw
                End Try
            End Using
            Return True

        Catch ex As Exception

            Throw
        Finally
            cls = Nothing
            excelFunc = Nothing
            dr = Nothing
            excelSetting = Nothing
        End Try

    End Function

#End Region

End Class
