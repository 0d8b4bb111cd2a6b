''' <summary>
''' 監査情報一覧（Excel）出力クラス
''' </summary>
Public Class MRP180E010
    Inherits MRP000E010
    ''' <summary>単位コード(ログ用)</summary>
    Private Const CST_LOG_CLASS As String = "監査情報一覧（Excel）"

#Region "コンストラクタ"
    ''' -----------------------------------------------------------------------
    ''' <summary>
    '''     コンストラクタです。</summary>
    ''' -----------------------------------------------------------------------
    Public Sub New(ByVal pForm As TELREMEX.frmBase, _
                   ByVal pDgv As DataGridView, _
                   ByVal pTempFile As String, _
                   ByVal pPutName As String, _
                   ByVal pPutPath As String, _
                   ByVal pPrivacy As Boolean)

        ' All arguments go to the base class unchanged; this class supplies only the query and the
        ' header text.
        MyBase.New(pForm, pDgv, pTempFile, pPutName, pPutPath, pPrivacy)

    End Sub
#End Region

#Region "WSV2用に追加"
#Region "Excel出力用SQLを取得"
    ''' -----------------------------------------------------------------------
    ''' <summary>
    '''     Excel出力用SQLを取得します。</summary>
    ''' -----------------------------------------------------------------------
    Protected Overrides Function getSelectSql() As String

        ' Logging runs before the Try, so an exception from logEx leaves the method before any SQL
        ' text is built. The assembly and class arguments come from Me.GetType(), so a subclass
        ' would log under its own names rather than this class's. The method only builds text: it
        ' opens no connection and binds none of the @ parameters, and it returns the same string
        ' on every call, because nothing in it reads instance state. Each master lookup hangs off
        ' b, bc, d, h or c, so when that parent row is absent, every name column drawn from it is
        ' NULL as well.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG _
                        , Me.GetType().Assembly.GetName().Name _
                        , Me.GetType().Name _
                        , "getSelectSql" _
                        , "診療情報管理" _
                        , CST_LOG_CLASS _
                        , "Excel出力用SQLを取得 START")
        ' The INNER JOIN to LORRIRIA_INSPECT limits the export to work rows that have an audit record.
        ' Every other table is LEFT JOINed, so a missing patient, stay, death, staff or master row
        ' leaves blank cells rather than dropping the row. QUAVOTEC_BASICINFO and LORRIRIA_DEATH are joined
        ' on PATIENT_NO alone, so one row per stay holds only while a patient has at most one row
        ' in each; a second match repeats the stay. The latest-address columns come from the
        ' LORRIRIA_CH row at w.NEW_HSP_NO and w.NEW_CH_NO, not from the stay's own c row. Work rows are
        ' picked by @HOST_NM and sorted by OUT_ORDER, so the output order is the order written
        ' into the work table. @HOST_NM, the four @CHK_ parameters and the two @FLG_ parameters
        ' must all be bound by whoever runs this text.
        Try
            ' Every column here lines up by position with a title in getHeader. There are 77 fixed
            ' columns up to x0.STAFF_NM, then four per audit item 001 to 040: the three check
            ' results and the auditing doctor, 237 in all. Adding, removing or reordering a column
            ' needs the same change in the header text. Dates go through CONVERT style 111, which
            ' gives yyyy/mm/dd text. The bare char type pads the value to 30 characters and RTRIM
            ' strips the padding; a NULL date stays NULL. Each check CASE shows @CHK_NM_ON or
            ' @CHK_NM_OFF only for the two matching codes; any other value, NULL included, gives
            ' an empty cell. The flag CASEs show @FLG_NM_ON only for the on code and leave every
            ' other value empty. x0 is the auditor from AUDITOR_CD, while x1 to x40 follow
            ' DOCTOR001_CD to DOCTOR040_CD, so the alias number equals the item number.
            Return "" _
                 & "SELECT " _
                 & " w.PATIENT_NO" _
                 & ",w.HSP_HISTORY_NO" _
                 & ",w.CH_NO" _
                 & ",b.PATIENT_NM" _
                 & ",b.PATIENT_KNM" _
                 & ",XTM_GENDER.GENDER_NM" _
                 & ", RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT" _
                 & ",MTM_BLOODTYPE.BLOODTYPE_NM" _
                 & ",MTM_RH.RH_NM" _
                 & ",bc.ZIP_CD" _
                 & ",BC_AREA.AREA_NM" _
                 & ",BC_AREA.AREA_RNM" _
                 & ",bc.ADDRESS_NM" _
                 & ",MTM_DEATH_LCT.DEATH_LCT_NM" _
                 & ",MTM_DEATH_LCT.DEATH_LCT_RNM" _
                 & ", RTRIM(CONVERT(char, d.DEATH_DT , 111))  AS DEATH_DT" _
                 & ",d.DEATH_TIME" _
                 & ",d.DEATH_AGE" _
                 & ",d.DEATH_MONTH_AGE" _
                 & ",d.DEATH_DAY_AGE" _
                 & ",MTM_DEATH_DIV.DEATH_DIV_NM" _
                 & ",MTM_DEATH_DIV.DEATH_DIV_RNM" _
                 & ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM" _
                 & ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" _
                 & ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK" _
                 & ",d.AUTOPSY_NO" _
                 & ",h.BYOREKI_NO" _
                 & ",H_DEPT.DEPT_NM" _
                 & ",H_DEPT.DEPT_RNM" _
                 & ",H_WARD.WARD_NM" _
                 & ",H_WARD.WARD_RNM" _
                 & ",H_STAFF.STAFF_NM" _
                 & ", RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT" _
                 & ",h.HSP_AGE" _
                 & ",h.HSP_MONTH_AGE" _
                 & ",h.HSP_DAY_AGE" _
                 & ",H_CNL.HSP_CNL_NM" _
                 & ",H_CNL.HSP_CNL_RNM" _
                 & ", RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT" _
                 & ",h.OUT_HSP_AGE" _
                 & ",h.OUT_HSP_MONTH_AGE" _
                 & ",h.OUT_HSP_DAY_AGE" _
                 & ",H_O_CNL.OUT_HSP_CNL_NM" _
                 & ",H_O_CNL.OUT_HSP_CNL_RNM" _
                 & ",H_OUTCOME.OUT_HSP_OUTCOME_NM" _
                 & ",H_OUTCOME.OUT_HSP_OUTCOME_RNM" _
                 & ",h.HSP_DAYS" _
                 & ",CASE c.HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_FLG" _
                 & ",CASE c.OUT_HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OUT_HSP_FLG" _
                 & ",CASE c.MAIN_DPM_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_DPM_FLG" _
                 & ",c.BYOREKI_NO" _
                 & ",C_DEPT.DEPT_NM" _
                 & ",C_DEPT.DEPT_RNM" _
                 & ",C_WARD.WARD_NM" _
                 & ",C_WARD.WARD_RNM" _
                 & ",C_STAFF.STAFF_NM" _
                 & ", RTRIM(CONVERT(char, c.START_DT , 111))  AS START_DT" _
                 & ",c.START_AGE" _
                 & ",c.START_MONTH_AGE" _
                 & ",c.START_DAY_AGE" _
                 & ",C_CNL.HSP_CNL_NM" _
                 & ",C_CNL.HSP_CNL_RNM" _
                 & ", RTRIM(CONVERT(char, c.END_DT , 111))  AS END_DT" _
                 & ",c.END_AGE" _
                 & ",c.END_MONTH_AGE" _
                 & ",c.END_DAY_AGE" _
                 & ",C_O_CNL.OUT_HSP_CNL_NM" _
                 & ",C_O_CNL.OUT_HSP_CNL_RNM" _
                 & ",C_OUTCOME.OUT_HSP_OUTCOME_NM" _
                 & ",C_OUTCOME.OUT_HSP_OUTCOME_RNM" _
                 & ",c.HSP_DAYS" _
                 & ", RTRIM(CONVERT(char, i.INSPECT1_DT , 111))  AS INSPECT1_DT" _
                 & ", RTRIM(CONVERT(char, i.INSPECT2_DT , 111))  AS INSPECT2_DT" _
                 & ", RTRIM(CONVERT(char, i.INSPECT3_DT , 111))  AS INSPECT3_DT" _
                 & ",CASE i.FINISHING_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS FINISHING_FLG_NM" _
                 & ", RTRIM(CONVERT(char, i.INSPECT_FINISHING_DT , 111))  AS INSPECT_FINISHING_DT" _
                 & ",x0.STAFF_NM AS INSPECT_STAFF_NM" _
                 & ",CASE i.INSPECT001_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM001_1" _
                 & ",CASE i.INSPECT001_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM001_2" _
                 & ",CASE i.INSPECT001_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM001_3" _
                 & ",x1.STAFF_NM" _
                 & ",CASE i.INSPECT002_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM002_1" _
                 & ",CASE i.INSPECT002_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM002_2" _
                 & ",CASE i.INSPECT002_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM002_3" _
                 & ",x2.STAFF_NM" _
                 & ",CASE i.INSPECT003_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM003_1" _
                 & ",CASE i.INSPECT003_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM003_2" _
                 & ",CASE i.INSPECT003_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM003_3" _
                 & ",x3.STAFF_NM" _
                 & ",CASE i.INSPECT004_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM004_1" _
                 & ",CASE i.INSPECT004_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM004_2" _
                 & ",CASE i.INSPECT004_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM004_3" _
                 & ",x4.STAFF_NM" _
                 & ",CASE i.INSPECT005_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM005_1" _
                 & ",CASE i.INSPECT005_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM005_2" _
                 & ",CASE i.INSPECT005_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM005_3" _
                 & ",x5.STAFF_NM" _
                 & ",CASE i.INSPECT006_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM006_1" _
                 & ",CASE i.INSPECT006_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM006_2" _
                 & ",CASE i.INSPECT006_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM006_3" _
                 & ",x6.STAFF_NM" _
                 & ",CASE i.INSPECT007_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM007_1" _
                 & ",CASE i.INSPECT007_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM007_2" _
                 & ",CASE i.INSPECT007_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM007_3" _
                 & ",x7.STAFF_NM" _
                 & ",CASE i.INSPECT008_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM008_1" _
                 & ",CASE i.INSPECT008_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM008_2" _
                 & ",CASE i.INSPECT008_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM008_3" _
                 & ",x8.STAFF_NM" _
                 & ",CASE i.INSPECT009_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM009_1" _
                 & ",CASE i.INSPECT009_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM009_2" _
                 & ",CASE i.INSPECT009_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM009_3" _
                 & ",x9.STAFF_NM" _
                 & ",CASE i.INSPECT010_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM010_1" _
                 & ",CASE i.INSPECT010_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM010_2" _
                 & ",CASE i.INSPECT010_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM010_3" _
                 & ",x10.STAFF_NM" _
                 & ",CASE i.INSPECT011_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM011_1" _
                 & ",CASE i.INSPECT011_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM011_2" _
                 & ",CASE i.INSPECT011_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM011_3" _
                 & ",x11.STAFF_NM" _
                 & ",CASE i.INSPECT012_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM012_1" _
                 & ",CASE i.INSPECT012_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM012_2" _
                 & ",CASE i.INSPECT012_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM012_3" _
                 & ",x12.STAFF_NM" _
                 & ",CASE i.INSPECT013_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM013_1" _
                 & ",CASE i.INSPECT013_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM013_2" _
                 & ",CASE i.INSPECT013_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM013_3" _
                 & ",x13.STAFF_NM" _
                 & ",CASE i.INSPECT014_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM014_1" _
                 & ",CASE i.INSPECT014_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM014_2" _
                 & ",CASE i.INSPECT014_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM014_3" _
                 & ",x14.STAFF_NM" _
                 & ",CASE i.INSPECT015_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM015_1" _
                 & ",CASE i.INSPECT015_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM015_2" _
                 & ",CASE i.INSPECT015_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM015_3" _
                 & ",x15.STAFF_NM" _
                 & ",CASE i.INSPECT016_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM016_1" _
                 & ",CASE i.INSPECT016_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM016_2" _
                 & ",CASE i.INSPECT016_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM016_3" _
                 & ",x16.STAFF_NM" _
                 & ",CASE i.INSPECT017_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM017_1" _
                 & ",CASE i.INSPECT017_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM017_2" _
                 & ",CASE i.INSPECT017_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM017_3" _
                 & ",x17.STAFF_NM" _
                 & ",CASE i.INSPECT018_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM018_1" _
                 & ",CASE i.INSPECT018_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM018_2" _
                 & ",CASE i.INSPECT018_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM018_3" _
                 & ",x18.STAFF_NM" _
                 & ",CASE i.INSPECT019_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM019_1" _
                 & ",CASE i.INSPECT019_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM019_2" _
                 & ",CASE i.INSPECT019_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM019_3" _
                 & ",x19.STAFF_NM" _
                 & ",CASE i.INSPECT020_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM020_1" _
                 & ",CASE i.INSPECT020_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM020_2" _
                 & ",CASE i.INSPECT020_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM020_3" _
                 & ",x20.STAFF_NM" _
                 & ",CASE i.INSPECT021_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM021_1" _
                 & ",CASE i.INSPECT021_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM021_2" _
                 & ",CASE i.INSPECT021_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM021_3" _
                 & ",x21.STAFF_NM" _
                 & ",CASE i.INSPECT022_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM022_1" _
                 & ",CASE i.INSPECT022_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM022_2" _
                 & ",CASE i.INSPECT022_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM022_3" _
                 & ",x22.STAFF_NM" _
                 & ",CASE i.INSPECT023_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM023_1" _
                 & ",CASE i.INSPECT023_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM023_2" _
                 & ",CASE i.INSPECT023_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM023_3" _
                 & ",x23.STAFF_NM" _
                 & ",CASE i.INSPECT024_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM024_1" _
                 & ",CASE i.INSPECT024_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM024_2" _
                 & ",CASE i.INSPECT024_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM024_3" _
                 & ",x24.STAFF_NM" _
                 & ",CASE i.INSPECT025_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM025_1" _
                 & ",CASE i.INSPECT025_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM025_2" _
                 & ",CASE i.INSPECT025_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM025_3" _
                 & ",x25.STAFF_NM" _
                 & ",CASE i.INSPECT026_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM026_1" _
                 & ",CASE i.INSPECT026_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM026_2" _
                 & ",CASE i.INSPECT026_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM026_3" _
                 & ",x26.STAFF_NM" _
                 & ",CASE i.INSPECT027_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM027_1" _
                 & ",CASE i.INSPECT027_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM027_2" _
                 & ",CASE i.INSPECT027_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM027_3" _
                 & ",x27.STAFF_NM" _
                 & ",CASE i.INSPECT028_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM028_1" _
                 & ",CASE i.INSPECT028_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM028_2" _
                 & ",CASE i.INSPECT028_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM028_3" _
                 & ",x28.STAFF_NM" _
                 & ",CASE i.INSPECT029_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM029_1" _
                 & ",CASE i.INSPECT029_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM029_2" _
                 & ",CASE i.INSPECT029_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM029_3" _
                 & ",x29.STAFF_NM" _
                 & ",CASE i.INSPECT030_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM030_1" _
                 & ",CASE i.INSPECT030_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM030_2" _
                 & ",CASE i.INSPECT030_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM030_3" _
                 & ",x30.STAFF_NM" _
                 & ",CASE i.INSPECT031_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM031_1" _
                 & ",CASE i.INSPECT031_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM031_2" _
                 & ",CASE i.INSPECT031_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM031_3" _
                 & ",x31.STAFF_NM" _
                 & ",CASE i.INSPECT032_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM032_1" _
                 & ",CASE i.INSPECT032_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM032_2" _
                 & ",CASE i.INSPECT032_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM032_3" _
                 & ",x32.STAFF_NM" _
                 & ",CASE i.INSPECT033_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM033_1" _
                 & ",CASE i.INSPECT033_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM033_2" _
                 & ",CASE i.INSPECT033_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM033_3" _
                 & ",x33.STAFF_NM" _
                 & ",CASE i.INSPECT034_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM034_1" _
                 & ",CASE i.INSPECT034_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM034_2" _
                 & ",CASE i.INSPECT034_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM034_3" _
                 & ",x34.STAFF_NM" _
                 & ",CASE i.INSPECT035_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM035_1" _
                 & ",CASE i.INSPECT035_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM035_2" _
                 & ",CASE i.INSPECT035_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM035_3" _
                 & ",x35.STAFF_NM" _
                 & ",CASE i.INSPECT036_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM036_1" _
                 & ",CASE i.INSPECT036_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM036_2" _
                 & ",CASE i.INSPECT036_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM036_3" _
                 & ",x36.STAFF_NM" _
                 & ",CASE i.INSPECT037_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM037_1" _
                 & ",CASE i.INSPECT037_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM037_2" _
                 & ",CASE i.INSPECT037_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM037_3" _
                 & ",x37.STAFF_NM" _
                 & ",CASE i.INSPECT038_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM038_1" _
                 & ",CASE i.INSPECT038_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM038_2" _
                 & ",CASE i.INSPECT038_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM038_3" _
                 & ",x38.STAFF_NM" _
                 & ",CASE i.INSPECT039_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM039_1" _
                 & ",CASE i.INSPECT039_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM039_2" _
                 & ",CASE i.INSPECT039_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM039_3" _
                 & ",x39.STAFF_NM" _
                 & ",CASE i.INSPECT040_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM040_1" _
                 & ",CASE i.INSPECT040_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM040_2" _
                 & ",CASE i.INSPECT040_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INSPECT_NM040_3" _
                 & ",x40.STAFF_NM" _
                 & " FROM MTW_SEARCH_WORK AS w" _
                 & " INNER JOIN LORRIRIA_INSPECT AS i" _
                 & "		 ON w.PATIENT_NO        = i.PATIENT_NO" _
                 & "									AND w.HSP_HISTORY_NO	= i.HSP_HISTORY_NO" _
                 & "									AND w.CH_NO             = i.CH_NO" _
                 & " LEFT JOIN XTM_STAFF	   AS x0     ON i.AUDITOR_CD	    = x0.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x1     ON i.DOCTOR001_CD      = x1.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x2     ON i.DOCTOR002_CD      = x2.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x3     ON i.DOCTOR003_CD      = x3.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x4     ON i.DOCTOR004_CD      = x4.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x5     ON i.DOCTOR005_CD      = x5.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x6     ON i.DOCTOR006_CD      = x6.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x7     ON i.DOCTOR007_CD      = x7.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x8     ON i.DOCTOR008_CD      = x8.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x9     ON i.DOCTOR009_CD      = x9.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x10    ON i.DOCTOR010_CD      = x10.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x11    ON i.DOCTOR011_CD      = x11.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x12    ON i.DOCTOR012_CD      = x12.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x13    ON i.DOCTOR013_CD      = x13.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x14    ON i.DOCTOR014_CD      = x14.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x15    ON i.DOCTOR015_CD      = x15.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x16    ON i.DOCTOR016_CD      = x16.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x17    ON i.DOCTOR017_CD      = x17.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x18    ON i.DOCTOR018_CD      = x18.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x19    ON i.DOCTOR019_CD      = x19.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x20    ON i.DOCTOR020_CD      = x20.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x21    ON i.DOCTOR021_CD      = x21.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x22    ON i.DOCTOR022_CD      = x22.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x23    ON i.DOCTOR023_CD      = x23.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x24    ON i.DOCTOR024_CD      = x24.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x25    ON i.DOCTOR025_CD      = x25.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x26    ON i.DOCTOR026_CD      = x26.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x27    ON i.DOCTOR027_CD      = x27.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x28    ON i.DOCTOR028_CD      = x28.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x29    ON i.DOCTOR029_CD      = x29.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x30    ON i.DOCTOR030_CD      = x30.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x31    ON i.DOCTOR031_CD      = x31.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x32    ON i.DOCTOR032_CD      = x32.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x33    ON i.DOCTOR033_CD      = x33.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x34    ON i.DOCTOR034_CD      = x34.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x35    ON i.DOCTOR035_CD      = x35.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x36    ON i.DOCTOR036_CD      = x36.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x37    ON i.DOCTOR037_CD      = x37.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x38    ON i.DOCTOR038_CD      = x38.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x39    ON i.DOCTOR039_CD      = x39.STAFF_CD" _
                 & " LEFT JOIN XTM_STAFF	   AS x40    ON i.DOCTOR040_CD      = x40.STAFF_CD " _
                 & " LEFT JOIN QUAVOTEC_BASICINFO        AS b         ON w.PATIENT_NO          = b.PATIENT_NO " _
                 & " LEFT JOIN LORRIRIA_HSP              AS h         ON w.PATIENT_NO          = h.PATIENT_NO" _
                 & "                                             AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO " _
                 & " LEFT JOIN LORRIRIA_CH               AS c         ON w.PATIENT_NO          = c.PATIENT_NO" _
                 & "                                             AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" _
                 & "                                            AND w.CH_NO               = c.CH_NO " _
                 & " LEFT JOIN LORRIRIA_DEATH            AS d         ON w.PATIENT_NO          = d.PATIENT_NO " _
                 & " LEFT JOIN LORRIRIA_CH               AS bc        ON w.PATIENT_NO          = bc.PATIENT_NO" _
                 & "                                             AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" _
                 & "                                             AND w.NEW_CH_NO           = bc.CH_NO " _
                 & " LEFT JOIN XTM_GENDER                        ON b.GENDER_CD           = XTM_GENDER.GENDER_CD " _
                 & " LEFT JOIN MTM_BLOODTYPE                     ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD " _
                 & " LEFT JOIN MTM_RH                            ON b.RH_CD               = MTM_RH.RH_CD " _
                 & " LEFT JOIN MTM_AREA             AS BC_AREA   ON bc.AREA_CD            = BC_AREA.AREA_CD " _
                 & " LEFT JOIN MTM_DEATH_LCT					 ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD " _
                 & " LEFT JOIN MTM_DEATH_DIV                     ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD " _
                 & " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV           ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD " _
                 & " LEFT JOIN MTM_DEPT             AS H_DEPT    ON h.DEPT_CD             = H_DEPT.DEPT_CD " _
                 & " LEFT JOIN MTM_WARD             AS H_WARD    ON h.WARD_CD			  = H_WARD.WARD_CD " _
                 & " LEFT JOIN XTM_STAFF            AS H_STAFF   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD " _
                 & " LEFT JOIN MTM_HSP_CNL          AS H_CNL     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD " _
                 & " LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD " _
                 & " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD " _
                 & " LEFT JOIN MTM_DEPT             AS C_DEPT    ON c.DEPT_CD             = C_DEPT.DEPT_CD " _
                 & " LEFT JOIN MTM_WARD             AS C_WARD    ON c.WARD_CD			  = C_WARD.WARD_CD " _
                 & " LEFT JOIN XTM_STAFF            AS C_STAFF   ON c.DOCTOR_CD			  = C_STAFF.STAFF_CD " _
                 & " LEFT JOIN MTM_HSP_CNL          AS C_CNL     ON c.START_CNL_CD        = C_CNL.HSP_CNL_CD " _
                 & " LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL   ON c.END_CNL_CD          = C_O_CNL.OUT_HSP_CNL_CD " _
                 & " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME ON c.END_OUTCOME_CD      = C_OUTCOME.OUT_HSP_OUTCOME_CD " _
                 & "WHERE w.HOST_NM = @HOST_NM" _
                 & " ORDER BY w.OUT_ORDER"
        Catch ex As Exception
            ' A bare Throw rethrows with the original stack trace; nothing is logged or wrapped
            ' here.
            Throw
        End Try
    End Function
#End Region
#End Region

#Region "WSV2に移行に伴い、ヘッダー部を取得するように変更"

#Region "データ部タイトル返却"
    ''' -----------------------------------------------------------------------
    ''' <summary>
    '''     データ部タイトル返却</summary>
    ''' -----------------------------------------------------------------------
    Protected Overrides Function getHeader() As String
        ' result starts as Nothing, and VB's & treats Nothing as an empty string. Because every
        ' pass of the loop appends, result always holds 40 comma-led blocks by the time it is
        ' returned.
        Dim result As String = Nothing

        ' cnt builds the numbered suffix for the second and third check titles. It is set to 2
        ' just before each inner loop, so no count carries over from one item to the next, and
        ' only that loop reads it.
        Dim cnt As Integer
        ' rows is overwritten by dt.Select on every pass of the item loop, so its content always
        ' belongs to the code currently held in item and never to an earlier one.
        Dim rows() As DataRow
        ' db is created inside the Try and handed to a Using block, which disposes it when the
        ' master read ends, whether the read succeeds or throws. It serves exactly one query, the
        ' MTM_INSPECT read below.
        Dim db As TELREMEX.clsDB
        ' dt receives, in one round trip, every MTM_INSPECT row whose ITEM_NM is not blank. The 40
        ' lookups then run in memory with dt.Select, so the database is queried once per header
        ' rather than once per item. Rows whose code is not in list are loaded but never read.
        Dim dt As DataTable
        ' list decides both which codes are looked up and the order of their title blocks. A code
        ' that is not in list gets no titles at all, even when MTM_INSPECT holds a row for it.
        Dim list() As String
        ' item holds the code for the current pass exactly as written in list, leading zeros
        ' included, and is placed inside quotes in the Select filter.
        Dim item As String
        ' As in getSelectSql, the start of the method is logged at DBG level before the Try, with
        ' the runtime type name, this method's name and the CST_LOG_CLASS unit text. An exception
        ' from the logger therefore skips the Try and its rethrow, and no database connection is
        ' open yet at that point.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG _
                        , Me.GetType().Assembly.GetName().Name _
                        , Me.GetType().Name _
                        , "getHeader" _
                        , "診療情報管理" _
                        , CST_LOG_CLASS _
                        , "データ部タイトル返却 START")
        ' An exception from opening the connection, running the query or filtering the table
        ' leaves through the Using blocks, which dispose dt and db while unwinding. It then
        ' reaches the caller unchanged through the Catch.
        Try
            ' Both Using blocks end before the header text is built, so nothing after the loop
            ' needs the connection or the table.
            db = New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
            ' Using with an already assigned variable disposes that same object at End Using, even
            ' when an exception leaves the block.
            Using db
                ' MTM_INSPECT
                dt = New DataTable
                ' The inner block closes first, so dt is disposed just before db. The rows array
                ' and its DataRow objects are read only inside this block.
                Using dt
                    ' The filter tests ITEM_NM, but the titles use ITEM_RNM and DOCTOR_NM. An item
                    ' whose ITEM_NM is blank or NULL therefore gets four empty titles even if its
                    ' short name is set, because NULL <> '' is not true in SQL.
                    db.setSQLDa("SELECT INSPECT_CD AS ITEM_CD,ITEM_RNM,ITEM_NM,DOCTOR_NM FROM MTM_INSPECT WHERE ITEM_NM <> ''", False)
                    ' The loop below filters on ITEM_CD and reads ITEM_RNM and DOCTOR_NM by name,
                    ' so the alias ITEM_CD and those two column names must stay in the SELECT
                    ' above. Renaming one makes dt.Select or the Item lookup throw, and the Catch
                    ' passes that exception on. ITEM_NM is fetched, but only the WHERE clause uses
                    ' it; the loop never reads it.
                    db.execQueryDa(dt)
                    ' These codes follow the INSPECT001 to INSPECT040 and DOCTOR001_CD to
                    ' DOCTOR040_CD columns in getSelectSql. The length and order of this list fix
                    ' the item part of the header at 40 blocks of four titles.
                    list = New String() {"001", "002", "003", "004", "005", _
                                         "006", "007", "008", "009", "010", _
                                         "011", "012", "013", "014", "015", _
                                         "016", "017", "018", "019", "020", _
                                         "021", "022", "023", "024", "025", _
                                         "026", "027", "028", "029", "030", _
                                         "031", "032", "033", "034", "035", _
                                         "036", "037", "038", "039", "040"}
                    ' Codes are visited in list order, starting with 001, and each pass appends
                    ' exactly one block of four comma-led titles. For example, if 001 has ITEM_RNM
                    ' A and DOCTOR_NM D and 002 has no master row, result after two passes is
                    ' ",A,A（２）,A（３）,D,,,,". Because result begins with a comma, it can go straight
                    ' after 監査人名 in the final format string without a separator of its own.
                    For Each item In list

                        ' The codes come from the fixed list above, so quoting them into the
                        ' filter expression cannot break it. If more than one master row shares a
                        ' code, only the first row is used.
                        rows = dt.Select("ITEM_CD='" & item & "'")
                        ' DataTable.Select returns an empty array, not Nothing, when no row
                        ' matches, so the length test is what decides. For an item with ITEM_RNM A
                        ' and DOCTOR_NM D, this block appends ",A,A（２）,A（３）,D": one title for each
                        ' of the _1, _2 and _3 check columns, then one for the doctor column.
                        If rows IsNot Nothing AndAlso 1 <= rows.Length Then
                            '検査項目名１
                            result &= String.Format(",{0}", rows(0).Item("ITEM_RNM").ToString())
                            '検査項目名２
                            cnt = 2
                            ' cnt takes only the values 2 and 3, because the first check column
                            ' already took the bare short name above.
                            Do Until cnt > 3
                                ' StrConv with vbWide turns the digit into its full-width form, so
                                ' 2 gives "２". The bracket characters are already full-width.
                                result &= String.Format(",{0}", rows(0).Item("ITEM_RNM").ToString() & "（" & StrConv(cnt, vbWide) & "）")
                                ' The loop exits once cnt reaches 4, after appending two titles. A
                                ' NULL ITEM_RNM arrives as DBNull, whose ToString is empty, so the
                                ' titles become just （２） and （３）. A NULL DOCTOR_NM likewise gives
                                ' an empty doctor title below. Raising the upper bound above 3
                                ' would add titles with no matching SELECT columns and push every
                                ' later title out of line with its data.
                                cnt = cnt + 1
                            Loop
                            '監査医師名
                            result &= String.Format(",{0}", rows(0).Item("DOCTOR_NM").ToString())
                        Else
                            ' Four empty titles keep later items aligned when a code has no master
                            ' row or its ITEM_NM is blank. Dropping them would shift every later
                            ' title four columns left of its data.
                            result &= ",,,,"
                        End If

                    Next
                End Using
            End Using

            ' These fixed titles are matched by position with the SELECT list in getSelectSql, so
            ' their count and order must stay the same. There are 77 fixed titles, then the 160
            ' item titles held in result, 237 in all. Each "{{0}}" is an escaped brace, so
            ' String.Format leaves a literal "{0}" at the 27th and 51st titles. Those positions
            ' sit over h.BYOREKI_NO and c.BYOREKI_NO. result is passed as the format argument, not
            ' joined into the format string, so braces in item or doctor names are copied as they
            ' are and not read as placeholders. Any new fixed title containing a brace must be
            ' doubled the same way.
            Return String.Format("" _
                               & "患者番号" _
                               & ",入退院歴番号" _
                               & ",科歴番号" _
                               & ",氏名" _
                               & ",氏名カナ" _
                               & ",性別" _
                               & ",生年月日" _
                               & ",血液型" _
                               & ",Ｒｈ" _
                               & ",最新住所郵便番号" _
                               & ",最新住所診療圏" _
                               & ",最新住所診療圏(略称)" _
                               & ",最新住所" _
                               & ",死亡場所" _
                               & ",死亡場所(略称)" _
                               & ",死亡日" _
                               & ",死亡時刻" _
                               & ",死亡時年齢" _
                               & ",死亡時月齢" _
                               & ",死亡時日齢" _
                               & ",死亡区分" _
                               & ",死亡区分(略称)" _
                               & ",術後死亡区分" _
                               & ",術後死亡区分(略称)" _
                               & ",剖検有無" _
                               & ",剖検番号" _
                               & ",{{0}}" _
                               & ",診療科" _
                               & ",診療科(略称)" _
                               & ",病棟" _
                               & ",病棟(略称)" _
                               & ",医師" _
                               & ",入院日" _
                               & ",入院時年齢" _
                               & ",入院時月齢" _
                               & ",入院時日齢" _
                               & ",入院経路" _
                               & ",入院経路(略称)" _
                               & ",退院日" _
                               & ",退院時年齢" _
                               & ",退院時月齢" _
                               & ",退院時日齢" _
                               & ",退院経路" _
                               & ",退院経路(略称)" _
                               & ",退院転帰" _
                               & ",退院転帰(略称)" _
                               & ",在院日数" _
                               & ",入院フラグ" _
                               & ",退院フラグ" _
                               & ",主科フラグ" _
                               & ",{{0}}" _
                               & ",診療科" _
                               & ",診療科(略称)" _
                               & ",病棟" _
                               & ",病棟(略称)" _
                               & ",医師" _
                               & ",開始日" _
                               & ",開始時年齢" _
                               & ",開始時月齢" _
                               & ",開始時日齢" _
                               & ",開始経路" _
                               & ",開始経路(略称)" _
                               & ",終了日" _
                               & ",終了時年齢" _
                               & ",終了時月齢" _
                               & ",終了時日齢" _
                               & ",終了経路" _
                               & ",終了経路(略称)" _
                               & ",終了転帰" _
                               & ",終了転帰(略称)" _
                               & ",在院日数" _
                               & ",監査日１" _
                               & ",監査日２" _
                               & ",監査日３" _
                               & ",監査完了フラグ" _
                               & ",監査完了日" _
                               & ",監査人名" _
                               & "{0}", result)

        Catch ex As Exception
            ' A bare Throw keeps the original stack trace; a failed master read leaves no partial
            ' header, since the Return is never reached.
            Throw
        End Try
    End Function
#End Region
#End Region

End Class
