' Holds the fixed SQL and CSV header text for an export that lists one line per MTW_SEARCH_WORK
' row belonging to a given host. Each line carries patient, admission, course and death details,
' followed by audit dates and 40 audit item groups. sqlSel is the complete query, and its columns
' run in the same order as the cells of excel_Header, so a row read by position lines up with the
' header cell at that position. The private constants split the same header, column list and join
' list into a base part and an audit part; put back together, they reproduce excel_Header and the
' body of sqlSel. The header needs String.Format placeholders filled, and the query needs its
' named parameters bound before it runs.
Option Strict Off
Option Explicit On

''' <summary>
''' Has only Const members, so every value is fixed at compile time and is read through the class
''' name, as in sqlMRP180E010.sqlSel. NotInheritable stops a subclass from extending the set. The
''' Private constants can only be reached inside this class and duplicate pieces of the Public ones.
''' Any added, removed or reordered column, header cell or join therefore has to be edited in both
''' copies, or the split form and the whole form stop matching.
''' </summary>
Public NotInheritable Class sqlMRP180E010
    ''' <summary>
    ''' A column name string, so callers do not spell it out by hand. In sqlSel_Header_Mtm_Inspect
    ''' the MTM_INSPECT column with this name is returned under the alias ITEM_CD. A reader that
    ''' looks it up by this name on that query's result will find no such column.
    ''' </summary>
    Public Const itmINSPECT_CD As String = "INSPECT_CD"
    ''' <summary>
    ''' A column name string. It matches DOCTOR_NM exactly as sqlSel_Header_Mtm_Inspect returns it,
    ''' because that query does not alias the column.
    ''' </summary>
    Public Const itmDOCTOR_NM As String = "DOCTOR_NM"

    ''' <summary>
    ''' CSV header for sqlSel, with one cell per result column in the same order, up to 監査人名. Under
    ''' String.Format the single {0} at the end is filled, and each {{0}} becomes a literal {0} that
    ''' a second Format can fill. The two {{0}} cells sit at positions 27 and 51, where sqlSel
    ''' returns h.BYOREKI_NO and c.BYOREKI_NO. A second Format would give both the same text.
    ''' Whatever the first Format puts in place of the trailing {0} lands where the 40 audit item
    ''' groups begin. Each value there must start with a comma to stay a separate cell.
    ''' </summary>
    Public Const excel_Header As String = "患者番号,入退院歴番号,科歴番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所,死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号,{{0}},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数,入院フラグ,退院フラグ,主科フラグ,{{0}},診療科,診療科(略称),病棟,病棟(略称),医師,開始日,開始時年齢,開始時月齢,開始時日齢,開始経路,開始経路(略称),終了日,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称),終了転帰,終了転帰(略称),在院日数,監査日１,監査日２,監査日３,監査完了フラグ,監査完了日,監査人名{0}"
    ''' <summary>
    ''' Format pattern that puts a comma in front of a value. Appending
    ''' String.Format(excel_FreeFormat, x) to a line adds x as one new CSV cell. For example,
    ''' appending it for "A" and then "B" to "...,監査人名" gives "...,監査人名,A,B".
    ''' </summary>
    Public Const excel_FreeFormat As String = ",{0}"
    ''' <summary>
    ''' Four commas with nothing between them, so appending this to a line adds four empty CSV
    ''' cells. That is the width of one audit item group in sqlSel: three check values followed by
    ''' one staff name.
    ''' </summary>
    Public Const excel_FreeFormatEmpty As String = ",,,,"

    ''' <summary>
    ''' The first 71 cells of excel_Header, from 患者番号 through the second 在院日数. They line up one to
    ''' one with the 71 columns of sqlColBHC. This copy has the same two {{0}} cells at positions 27
    ''' and 51, so it needs the same two-step String.Format handling as excel_Header. It has no
    ''' trailing comma, because excel_HeaderMe supplies the joining comma.
    ''' </summary>
    Private Const excel_HeaderBHC As String = "患者番号,入退院歴番号,科歴番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所,死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号,{{0}},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数,入院フラグ,退院フラグ,主科フラグ,{{0}},診療科,診療科(略称),病棟,病棟(略称),医師,開始日,開始時年齢,開始時月齢,開始時日齢,開始経路,開始経路(略称),終了日,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称),終了転帰,終了転帰(略称),在院日数"
    ''' <summary>
    ''' The audit tail of the header, made of six fixed cells and then the {0} slot. It starts with
    ''' a comma, so excel_HeaderBHC &amp; excel_HeaderMe is exactly excel_Header. Its six named
    ''' cells match the six fixed columns that open sqlColMe: the three audit dates, the completion
    ''' flag, the completion date and the auditor name.
    ''' </summary>
    Private Const excel_HeaderMe As String = ",監査日１,監査日２,監査日３,監査完了フラグ,監査完了日,監査人名{0}"

    Public Const sqlSel As String = _
              "SELECT  w.PATIENT_NO" _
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
            & ",CASE d.AUTOPSY_CHK" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS AUTOPSY_CHK" _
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
            & ",CASE c.HSP_FLG" _
                & " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
             & " END AS HSP_FLG" _
            & ",CASE c.OUT_HSP_FLG" _
                & " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
             & " END AS OUT_HSP_FLG" _
            & ",CASE c.MAIN_DPM_FLG" _
                & " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
             & " END AS MAIN_DPM_FLG" _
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
            & ",CASE i.FINISHING_FLG" _
                & " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
             & " END AS FINISHING_FLG_NM" _
            & ", RTRIM(CONVERT(char, i.INSPECT_FINISHING_DT , 111))  AS INSPECT_FINISHING_DT" _
            & ",x0.STAFF_NM AS INSPECT_STAFF_NM" _
            & ",CASE i.INSPECT001_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM001_1" _
            & ",CASE i.INSPECT001_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM001_2" _
            & ",CASE i.INSPECT001_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM001_3" _
            & ",x1.STAFF_NM" _
            & ",CASE i.INSPECT002_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM002_1" _
            & ",CASE i.INSPECT002_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM002_2" _
            & ",CASE i.INSPECT002_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM002_3" _
            & ",x2.STAFF_NM" _
            & ",CASE i.INSPECT003_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM003_1" _
            & ",CASE i.INSPECT003_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM003_2" _
            & ",CASE i.INSPECT003_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM003_3" _
            & ",x3.STAFF_NM" _
            & ",CASE i.INSPECT004_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM004_1" _
            & ",CASE i.INSPECT004_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM004_2" _
            & ",CASE i.INSPECT004_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM004_3" _
            & ",x4.STAFF_NM" _
            & ",CASE i.INSPECT005_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM005_1" _
            & ",CASE i.INSPECT005_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM005_2" _
            & ",CASE i.INSPECT005_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM005_3" _
            & ",x5.STAFF_NM" _
            & ",CASE i.INSPECT006_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM006_1" _
            & ",CASE i.INSPECT006_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM006_2" _
            & ",CASE i.INSPECT006_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM006_3" _
            & ",x6.STAFF_NM" _
            & ",CASE i.INSPECT007_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM007_1" _
            & ",CASE i.INSPECT007_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM007_2" _
            & ",CASE i.INSPECT007_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM007_3" _
            & ",x7.STAFF_NM" _
            & ",CASE i.INSPECT008_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM008_1" _
            & ",CASE i.INSPECT008_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM008_2" _
            & ",CASE i.INSPECT008_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM008_3" _
            & ",x8.STAFF_NM" _
            & ",CASE i.INSPECT009_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM009_1" _
            & ",CASE i.INSPECT009_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM009_2" _
            & ",CASE i.INSPECT009_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM009_3" _
            & ",x9.STAFF_NM" _
            & ",CASE i.INSPECT010_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM010_1" _
            & ",CASE i.INSPECT010_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM010_2" _
            & ",CASE i.INSPECT010_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM010_3" _
            & ",x10.STAFF_NM" _
            & ",CASE i.INSPECT011_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM011_1" _
            & ",CASE i.INSPECT011_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM011_2" _
            & ",CASE i.INSPECT011_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM011_3" _
            & ",x11.STAFF_NM" _
            & ",CASE i.INSPECT012_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM012_1" _
            & ",CASE i.INSPECT012_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM012_2" _
            & ",CASE i.INSPECT012_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM012_3" _
            & ",x12.STAFF_NM" _
            & ",CASE i.INSPECT013_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM013_1" _
            & ",CASE i.INSPECT013_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM013_2" _
            & ",CASE i.INSPECT013_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM013_3" _
            & ",x13.STAFF_NM" _
            & ",CASE i.INSPECT014_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM014_1" _
            & ",CASE i.INSPECT014_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM014_2" _
            & ",CASE i.INSPECT014_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM014_3" _
            & ",x14.STAFF_NM" _
            & ",CASE i.INSPECT015_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM015_1" _
            & ",CASE i.INSPECT015_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM015_2" _
            & ",CASE i.INSPECT015_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM015_3" _
            & ",x15.STAFF_NM" _
            & ",CASE i.INSPECT016_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM016_1" _
            & ",CASE i.INSPECT016_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM016_2" _
            & ",CASE i.INSPECT016_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM016_3" _
            & ",x16.STAFF_NM" _
            & ",CASE i.INSPECT017_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM017_1" _
            & ",CASE i.INSPECT017_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM017_2" _
            & ",CASE i.INSPECT017_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM017_3" _
            & ",x17.STAFF_NM" _
            & ",CASE i.INSPECT018_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM018_1" _
            & ",CASE i.INSPECT018_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM018_2" _
            & ",CASE i.INSPECT018_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM018_3" _
            & ",x18.STAFF_NM" _
            & ",CASE i.INSPECT019_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM019_1" _
            & ",CASE i.INSPECT019_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM019_2" _
            & ",CASE i.INSPECT019_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM019_3" _
            & ",x19.STAFF_NM" _
            & ",CASE i.INSPECT020_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM020_1" _
            & ",CASE i.INSPECT020_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM020_2" _
            & ",CASE i.INSPECT020_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM020_3" _
            & ",x20.STAFF_NM" _
            & ",CASE i.INSPECT021_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM021_1" _
            & ",CASE i.INSPECT021_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM021_2" _
            & ",CASE i.INSPECT021_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM021_3" _
            & ",x21.STAFF_NM" _
            & ",CASE i.INSPECT022_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM022_1" _
            & ",CASE i.INSPECT022_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM022_2" _
            & ",CASE i.INSPECT022_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM022_3" _
            & ",x22.STAFF_NM" _
            & ",CASE i.INSPECT023_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM023_1" _
            & ",CASE i.INSPECT023_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM023_2" _
            & ",CASE i.INSPECT023_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM023_3" _
            & ",x23.STAFF_NM" _
            & ",CASE i.INSPECT024_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM024_1" _
            & ",CASE i.INSPECT024_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM024_2" _
            & ",CASE i.INSPECT024_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM024_3" _
            & ",x24.STAFF_NM" _
            & ",CASE i.INSPECT025_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM025_1" _
            & ",CASE i.INSPECT025_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM025_2" _
            & ",CASE i.INSPECT025_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM025_3" _
            & ",x25.STAFF_NM" _
            & ",CASE i.INSPECT026_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM026_1" _
            & ",CASE i.INSPECT026_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM026_2" _
            & ",CASE i.INSPECT026_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM026_3" _
            & ",x26.STAFF_NM" _
            & ",CASE i.INSPECT027_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM027_1" _
            & ",CASE i.INSPECT027_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM027_2" _
            & ",CASE i.INSPECT027_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM027_3" _
            & ",x27.STAFF_NM" _
            & ",CASE i.INSPECT028_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM028_1" _
            & ",CASE i.INSPECT028_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM028_2" _
            & ",CASE i.INSPECT028_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM028_3" _
            & ",x28.STAFF_NM" _
            & ",CASE i.INSPECT029_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM029_1" _
            & ",CASE i.INSPECT029_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM029_2" _
            & ",CASE i.INSPECT029_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM029_3" _
            & ",x29.STAFF_NM" _
            & ",CASE i.INSPECT030_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM030_1" _
            & ",CASE i.INSPECT030_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM030_2" _
            & ",CASE i.INSPECT030_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM030_3" _
            & ",x30.STAFF_NM" _
            & ",CASE i.INSPECT031_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM031_1" _
            & ",CASE i.INSPECT031_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM031_2" _
            & ",CASE i.INSPECT031_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM031_3" _
            & ",x31.STAFF_NM" _
            & ",CASE i.INSPECT032_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM032_1" _
            & ",CASE i.INSPECT032_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM032_2" _
            & ",CASE i.INSPECT032_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM032_3" _
            & ",x32.STAFF_NM" _
            & ",CASE i.INSPECT033_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM033_1" _
            & ",CASE i.INSPECT033_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM033_2" _
            & ",CASE i.INSPECT033_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM033_3" _
            & ",x33.STAFF_NM" _
            & ",CASE i.INSPECT034_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM034_1" _
            & ",CASE i.INSPECT034_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM034_2" _
            & ",CASE i.INSPECT034_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM034_3" _
            & ",x34.STAFF_NM" _
            & ",CASE i.INSPECT035_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM035_1" _
            & ",CASE i.INSPECT035_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM035_2" _
            & ",CASE i.INSPECT035_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM035_3" _
            & ",x35.STAFF_NM" _
            & ",CASE i.INSPECT036_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM036_1" _
            & ",CASE i.INSPECT036_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM036_2" _
            & ",CASE i.INSPECT036_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM036_3" _
            & ",x36.STAFF_NM" _
            & ",CASE i.INSPECT037_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM037_1" _
            & ",CASE i.INSPECT037_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM037_2" _
            & ",CASE i.INSPECT037_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM037_3" _
            & ",x37.STAFF_NM" _
            & ",CASE i.INSPECT038_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM038_1" _
            & ",CASE i.INSPECT038_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM038_2" _
            & ",CASE i.INSPECT038_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM038_3" _
            & ",x38.STAFF_NM" _
            & ",CASE i.INSPECT039_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM039_1" _
            & ",CASE i.INSPECT039_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM039_2" _
            & ",CASE i.INSPECT039_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM039_3" _
            & ",x39.STAFF_NM" _
            & ",CASE i.INSPECT040_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM040_1" _
            & ",CASE i.INSPECT040_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM040_2" _
            & ",CASE i.INSPECT040_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM040_3" _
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
            & " LEFT JOIN XTM_STAFF	   AS x40    ON i.DOCTOR040_CD      = x40.STAFF_CD" _
            & "  LEFT JOIN QUAVOTEC_BASICINFO        AS b         ON w.PATIENT_NO          = b.PATIENT_NO" _
            & "  LEFT JOIN LORRIRIA_HSP              AS h         ON w.PATIENT_NO          = h.PATIENT_NO" _
            & "                                              AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" _
            & "  LEFT JOIN LORRIRIA_CH               AS c         ON w.PATIENT_NO          = c.PATIENT_NO" _
            & "                                              AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" _
            & "                                             AND w.CH_NO               = c.CH_NO" _
            & "  LEFT JOIN LORRIRIA_DEATH            AS d         ON w.PATIENT_NO          = d.PATIENT_NO" _
            & "  LEFT JOIN LORRIRIA_CH               AS bc        ON w.PATIENT_NO          = bc.PATIENT_NO" _
            & "                                              AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" _
            & "                                             AND w.NEW_CH_NO           = bc.CH_NO" _
            & "  LEFT JOIN XTM_GENDER                        ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" _
            & "  LEFT JOIN MTM_BLOODTYPE                     ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD" _
            & "  LEFT JOIN MTM_RH                            ON b.RH_CD               = MTM_RH.RH_CD" _
            & "  LEFT JOIN MTM_AREA             AS BC_AREA   ON bc.AREA_CD            = BC_AREA.AREA_CD" _
            & "  LEFT JOIN MTM_DEATH_LCT					 ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" _
            & "  LEFT JOIN MTM_DEATH_DIV                     ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" _
            & "  LEFT JOIN MTM_AFTER_OPE_DEATH_DIV           ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" _
            & "  LEFT JOIN MTM_DEPT             AS H_DEPT    ON h.DEPT_CD             = H_DEPT.DEPT_CD" _
            & "  LEFT JOIN MTM_WARD             AS H_WARD    ON h.WARD_CD			  = H_WARD.WARD_CD" _
            & "  LEFT JOIN XTM_STAFF            AS H_STAFF   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD" _
            & "  LEFT JOIN MTM_HSP_CNL          AS H_CNL     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD" _
            & "  LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD" _
            & "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD" _
            & "  LEFT JOIN MTM_DEPT             AS C_DEPT    ON c.DEPT_CD             = C_DEPT.DEPT_CD" _
            & "  LEFT JOIN MTM_WARD             AS C_WARD    ON c.WARD_CD			  = C_WARD.WARD_CD" _
            & "  LEFT JOIN XTM_STAFF            AS C_STAFF   ON c.DOCTOR_CD			  = C_STAFF.STAFF_CD" _
            & "  LEFT JOIN MTM_HSP_CNL          AS C_CNL     ON c.START_CNL_CD        = C_CNL.HSP_CNL_CD" _
            & "  LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL   ON c.END_CNL_CD          = C_O_CNL.OUT_HSP_CNL_CD" _
            & "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME ON c.END_OUTCOME_CD      = C_OUTCOME.OUT_HSP_OUTCOME_CD" _
            & " WHERE w.HOST_NM = @HOST_NM" _
            & " ORDER BY w.OUT_ORDER"

    Private Const sqlColBHC As String = _
              " w.PATIENT_NO" _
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
            & ",CASE d.AUTOPSY_CHK" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS AUTOPSY_CHK" _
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
            & ",CASE c.HSP_FLG" _
                & " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
             & " END AS HSP_FLG" _
            & ",CASE c.OUT_HSP_FLG" _
                & " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
             & " END AS OUT_HSP_FLG" _
            & ",CASE c.MAIN_DPM_FLG" _
                & " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
             & " END AS MAIN_DPM_FLG" _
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
            & ",c.HSP_DAYS"
    ''' <summary>
    ''' The base joins, with no FROM, so they only work after "FROM MTW_SEARCH_WORK AS w". Every
    ''' join is LEFT, so a missing patient, admission, course or death row gives NULL columns
    ''' instead of dropping the work row. b and d are matched on PATIENT_NO alone, so two matching
    ''' rows for one patient yield two output lines. bc is matched on w.NEW_HSP_NO and w.NEW_CH_NO,
    ''' so zip code, address and area come from that course rather than from w.CH_NO. Lookup joins
    ''' reference b, d, h, c and bc, so they must stay after those joins.
    ''' </summary>
    Private Const sqlTblBHC As String = _
            "  LEFT JOIN QUAVOTEC_BASICINFO        AS b         ON w.PATIENT_NO          = b.PATIENT_NO" _
                    & "  LEFT JOIN LORRIRIA_HSP              AS h         ON w.PATIENT_NO          = h.PATIENT_NO" _
                      & "                                              AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" _
                    & "  LEFT JOIN LORRIRIA_CH               AS c         ON w.PATIENT_NO          = c.PATIENT_NO" _
                      & "                                              AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" _
                      & "                                             AND w.CH_NO               = c.CH_NO" _
                    & "  LEFT JOIN LORRIRIA_DEATH            AS d         ON w.PATIENT_NO          = d.PATIENT_NO" _
                    & "  LEFT JOIN LORRIRIA_CH               AS bc        ON w.PATIENT_NO          = bc.PATIENT_NO" _
                      & "                                              AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" _
                      & "                                             AND w.NEW_CH_NO           = bc.CH_NO" _
            & "  LEFT JOIN XTM_GENDER                        ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" _
            & "  LEFT JOIN MTM_BLOODTYPE                     ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD" _
            & "  LEFT JOIN MTM_RH                            ON b.RH_CD               = MTM_RH.RH_CD" _
            & "  LEFT JOIN MTM_AREA             AS BC_AREA   ON bc.AREA_CD            = BC_AREA.AREA_CD" _
            & "  LEFT JOIN MTM_DEATH_LCT					 ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" _
            & "  LEFT JOIN MTM_DEATH_DIV                     ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" _
            & "  LEFT JOIN MTM_AFTER_OPE_DEATH_DIV           ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" _
                   & "  LEFT JOIN MTM_DEPT             AS H_DEPT    ON h.DEPT_CD             = H_DEPT.DEPT_CD" _
                   & "  LEFT JOIN MTM_WARD             AS H_WARD    ON h.WARD_CD			  = H_WARD.WARD_CD" _
                   & "  LEFT JOIN XTM_STAFF            AS H_STAFF   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD" _
                   & "  LEFT JOIN MTM_HSP_CNL          AS H_CNL     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD" _
                   & "  LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD" _
                   & "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD" _
                   & "  LEFT JOIN MTM_DEPT             AS C_DEPT    ON c.DEPT_CD             = C_DEPT.DEPT_CD" _
                   & "  LEFT JOIN MTM_WARD             AS C_WARD    ON c.WARD_CD			  = C_WARD.WARD_CD" _
                   & "  LEFT JOIN XTM_STAFF            AS C_STAFF   ON c.DOCTOR_CD			  = C_STAFF.STAFF_CD" _
                   & "  LEFT JOIN MTM_HSP_CNL          AS C_CNL     ON c.START_CNL_CD        = C_CNL.HSP_CNL_CD" _
                   & "  LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL   ON c.END_CNL_CD          = C_O_CNL.OUT_HSP_CNL_CD" _
                   & "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME ON c.END_OUTCOME_CD      = C_OUTCOME.OUT_HSP_OUTCOME_CD"
    ''' <summary>
    ''' The audit columns, starting with a comma so they can be appended straight after sqlColBHC.
    ''' There are six fixed columns, then 40 groups of four: INSPECT_NMnnn_1 to _3 from the check
    ''' CASEs, then xn.STAFF_NM. For example, group 7 is INSPECT007_1, INSPECT007_2 and
    ''' INSPECT007_3, then x7.STAFF_NM resolved from DOCTOR007_CD. That gives 6 + 160 = 166 columns,
    ''' or 237 with the base part. FINISHING_FLG_NM maps only the on flag, so any other value yields
    ''' NULL.
    ''' </summary>
    Private Const sqlColMe As String = _
             ", RTRIM(CONVERT(char, i.INSPECT1_DT , 111))  AS INSPECT1_DT" _
            & ", RTRIM(CONVERT(char, i.INSPECT2_DT , 111))  AS INSPECT2_DT" _
            & ", RTRIM(CONVERT(char, i.INSPECT3_DT , 111))  AS INSPECT3_DT" _
            & ",CASE i.FINISHING_FLG" _
                & " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
             & " END AS FINISHING_FLG_NM" _
            & ", RTRIM(CONVERT(char, i.INSPECT_FINISHING_DT , 111))  AS INSPECT_FINISHING_DT" _
            & ",x0.STAFF_NM AS INSPECT_STAFF_NM" _
            & ",CASE i.INSPECT001_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM001_1" _
            & ",CASE i.INSPECT001_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM001_2" _
            & ",CASE i.INSPECT001_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM001_3" _
            & ",x1.STAFF_NM" _
            & ",CASE i.INSPECT002_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM002_1" _
            & ",CASE i.INSPECT002_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM002_2" _
            & ",CASE i.INSPECT002_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM002_3" _
            & ",x2.STAFF_NM" _
            & ",CASE i.INSPECT003_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM003_1" _
            & ",CASE i.INSPECT003_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM003_2" _
            & ",CASE i.INSPECT003_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM003_3" _
            & ",x3.STAFF_NM" _
            & ",CASE i.INSPECT004_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM004_1" _
            & ",CASE i.INSPECT004_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM004_2" _
            & ",CASE i.INSPECT004_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM004_3" _
            & ",x4.STAFF_NM" _
            & ",CASE i.INSPECT005_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM005_1" _
            & ",CASE i.INSPECT005_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM005_2" _
            & ",CASE i.INSPECT005_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM005_3" _
            & ",x5.STAFF_NM" _
            & ",CASE i.INSPECT006_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM006_1" _
            & ",CASE i.INSPECT006_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM006_2" _
            & ",CASE i.INSPECT006_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM006_3" _
            & ",x6.STAFF_NM" _
            & ",CASE i.INSPECT007_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM007_1" _
            & ",CASE i.INSPECT007_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM007_2" _
            & ",CASE i.INSPECT007_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM007_3" _
            & ",x7.STAFF_NM" _
            & ",CASE i.INSPECT008_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM008_1" _
            & ",CASE i.INSPECT008_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM008_2" _
            & ",CASE i.INSPECT008_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM008_3" _
            & ",x8.STAFF_NM" _
            & ",CASE i.INSPECT009_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM009_1" _
            & ",CASE i.INSPECT009_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM009_2" _
            & ",CASE i.INSPECT009_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM009_3" _
            & ",x9.STAFF_NM" _
            & ",CASE i.INSPECT010_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM010_1" _
            & ",CASE i.INSPECT010_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM010_2" _
            & ",CASE i.INSPECT010_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM010_3" _
            & ",x10.STAFF_NM" _
            & ",CASE i.INSPECT011_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM011_1" _
            & ",CASE i.INSPECT011_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM011_2" _
            & ",CASE i.INSPECT011_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM011_3" _
            & ",x11.STAFF_NM" _
            & ",CASE i.INSPECT012_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM012_1" _
            & ",CASE i.INSPECT012_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM012_2" _
            & ",CASE i.INSPECT012_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM012_3" _
            & ",x12.STAFF_NM" _
            & ",CASE i.INSPECT013_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM013_1" _
            & ",CASE i.INSPECT013_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM013_2" _
            & ",CASE i.INSPECT013_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM013_3" _
            & ",x13.STAFF_NM" _
            & ",CASE i.INSPECT014_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM014_1" _
            & ",CASE i.INSPECT014_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM014_2" _
            & ",CASE i.INSPECT014_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM014_3" _
            & ",x14.STAFF_NM" _
            & ",CASE i.INSPECT015_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM015_1" _
            & ",CASE i.INSPECT015_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM015_2" _
            & ",CASE i.INSPECT015_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM015_3" _
            & ",x15.STAFF_NM" _
            & ",CASE i.INSPECT016_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM016_1" _
            & ",CASE i.INSPECT016_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM016_2" _
            & ",CASE i.INSPECT016_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM016_3" _
            & ",x16.STAFF_NM" _
            & ",CASE i.INSPECT017_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM017_1" _
            & ",CASE i.INSPECT017_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM017_2" _
            & ",CASE i.INSPECT017_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM017_3" _
            & ",x17.STAFF_NM" _
            & ",CASE i.INSPECT018_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM018_1" _
            & ",CASE i.INSPECT018_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM018_2" _
            & ",CASE i.INSPECT018_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM018_3" _
            & ",x18.STAFF_NM" _
            & ",CASE i.INSPECT019_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM019_1" _
            & ",CASE i.INSPECT019_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM019_2" _
            & ",CASE i.INSPECT019_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM019_3" _
            & ",x19.STAFF_NM" _
            & ",CASE i.INSPECT020_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM020_1" _
            & ",CASE i.INSPECT020_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM020_2" _
            & ",CASE i.INSPECT020_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM020_3" _
            & ",x20.STAFF_NM" _
            & ",CASE i.INSPECT021_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM021_1" _
            & ",CASE i.INSPECT021_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM021_2" _
            & ",CASE i.INSPECT021_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM021_3" _
            & ",x21.STAFF_NM" _
            & ",CASE i.INSPECT022_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM022_1" _
            & ",CASE i.INSPECT022_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM022_2" _
            & ",CASE i.INSPECT022_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM022_3" _
            & ",x22.STAFF_NM" _
            & ",CASE i.INSPECT023_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM023_1" _
            & ",CASE i.INSPECT023_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM023_2" _
            & ",CASE i.INSPECT023_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM023_3" _
            & ",x23.STAFF_NM" _
            & ",CASE i.INSPECT024_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM024_1" _
            & ",CASE i.INSPECT024_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM024_2" _
            & ",CASE i.INSPECT024_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM024_3" _
            & ",x24.STAFF_NM" _
            & ",CASE i.INSPECT025_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM025_1" _
            & ",CASE i.INSPECT025_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM025_2" _
            & ",CASE i.INSPECT025_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM025_3" _
            & ",x25.STAFF_NM" _
            & ",CASE i.INSPECT026_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM026_1" _
            & ",CASE i.INSPECT026_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM026_2" _
            & ",CASE i.INSPECT026_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM026_3" _
            & ",x26.STAFF_NM" _
            & ",CASE i.INSPECT027_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM027_1" _
            & ",CASE i.INSPECT027_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM027_2" _
            & ",CASE i.INSPECT027_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM027_3" _
            & ",x27.STAFF_NM" _
            & ",CASE i.INSPECT028_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM028_1" _
            & ",CASE i.INSPECT028_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM028_2" _
            & ",CASE i.INSPECT028_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM028_3" _
            & ",x28.STAFF_NM" _
            & ",CASE i.INSPECT029_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM029_1" _
            & ",CASE i.INSPECT029_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM029_2" _
            & ",CASE i.INSPECT029_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM029_3" _
            & ",x29.STAFF_NM" _
            & ",CASE i.INSPECT030_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM030_1" _
            & ",CASE i.INSPECT030_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM030_2" _
            & ",CASE i.INSPECT030_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM030_3" _
            & ",x30.STAFF_NM" _
            & ",CASE i.INSPECT031_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM031_1" _
            & ",CASE i.INSPECT031_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM031_2" _
            & ",CASE i.INSPECT031_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM031_3" _
            & ",x31.STAFF_NM" _
            & ",CASE i.INSPECT032_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM032_1" _
            & ",CASE i.INSPECT032_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM032_2" _
            & ",CASE i.INSPECT032_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM032_3" _
            & ",x32.STAFF_NM" _
            & ",CASE i.INSPECT033_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM033_1" _
            & ",CASE i.INSPECT033_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM033_2" _
            & ",CASE i.INSPECT033_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM033_3" _
            & ",x33.STAFF_NM" _
            & ",CASE i.INSPECT034_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM034_1" _
            & ",CASE i.INSPECT034_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM034_2" _
            & ",CASE i.INSPECT034_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM034_3" _
            & ",x34.STAFF_NM" _
            & ",CASE i.INSPECT035_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM035_1" _
            & ",CASE i.INSPECT035_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM035_2" _
            & ",CASE i.INSPECT035_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM035_3" _
            & ",x35.STAFF_NM" _
            & ",CASE i.INSPECT036_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM036_1" _
            & ",CASE i.INSPECT036_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM036_2" _
            & ",CASE i.INSPECT036_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM036_3" _
            & ",x36.STAFF_NM" _
            & ",CASE i.INSPECT037_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM037_1" _
            & ",CASE i.INSPECT037_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM037_2" _
            & ",CASE i.INSPECT037_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM037_3" _
            & ",x37.STAFF_NM" _
            & ",CASE i.INSPECT038_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM038_1" _
            & ",CASE i.INSPECT038_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM038_2" _
            & ",CASE i.INSPECT038_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM038_3" _
            & ",x38.STAFF_NM" _
            & ",CASE i.INSPECT039_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM039_1" _
            & ",CASE i.INSPECT039_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM039_2" _
            & ",CASE i.INSPECT039_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM039_3" _
            & ",x39.STAFF_NM" _
            & ",CASE i.INSPECT040_1" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM040_1" _
            & ",CASE i.INSPECT040_2" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM040_2" _
            & ",CASE i.INSPECT040_3" _
                & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
             & " END AS INSPECT_NM040_3" _
            & ",x40.STAFF_NM"
    ''' <summary>
    ''' The join block for the audit columns. The INNER JOIN on LORRIRIA_INSPECT restricts the result to
    ''' work rows that have an inspection record. x0 resolves the auditor and x1 to x40 resolve
    ''' DOCTOR001_CD to DOCTOR040_CD, each against XTM_STAFF. It uses alias w but does not declare
    ''' it, so it has to follow a FROM MTW_SEARCH_WORK AS w clause. In sqlSel it comes before the
    ''' blocks of sqlTblBHC.
    ''' </summary>
    Private Const sqlTblMe As String = _
             " INNER JOIN LORRIRIA_INSPECT AS i" _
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
            & " LEFT JOIN XTM_STAFF	   AS x40    ON i.DOCTOR040_CD      = x40.STAFF_CD"

    ''' <summary>
    ''' Reads the audit item master. INSPECT_CD is returned as ITEM_CD, together with ITEM_RNM,
    ''' ITEM_NM and DOCTOR_NM. The filter ITEM_NM &lt;&gt; '' drops empty names, and it also drops
    ''' NULL names, because a comparison with NULL is never true. There is no ORDER BY, so a caller
    ''' that needs the items in code order has to sort them itself. The query takes no parameters.
    ''' </summary>
    Public Const sqlSel_Header_Mtm_Inspect As String = _
            "SELECT INSPECT_CD AS ITEM_CD,ITEM_RNM,ITEM_NM,DOCTOR_NM" _
            & " FROM MTM_INSPECT" _
            & " WHERE ITEM_NM <> ''"

End Class
