Imports System.Data.SqlClient
''' <summary>
''' Holds only constants for the LORRIRIA_INSPECT table: parameter names (prm prefix), column names (itm
''' prefix) and SQL text. Each Const is implicitly Shared, so callers read them as
''' sqlLORRIRIA_INSPECT.prmPATIENT_NO without creating an instance. Every query here keys on PATIENT_NO,
''' then HSP_HISTORY_NO, then CH_NO. The three DELETE statements widen in scope by dropping keys
''' from the right.
''' </summary>
Public Class sqlLORRIRIA_INSPECT
    ''' <summary>
    ''' Each prm value is the matching column name with "@" in front. It must be spelled exactly
    ''' like the placeholder in the SQL text, because SqlClient binds parameters by name. A mismatch
    ''' surfaces only when the command runs, not at compile time. The SQL strings below write their
    ''' placeholders literally, so renaming a value here does not change any query text.
    ''' </summary>
    Public Const prmPATIENT_NO As String = "@PATIENT_NO"
    ''' <summary>
    ''' HSP_HISTORY_NO is the second key. Its placeholder appears in sqlSelInspect_OneRec,
    ''' sqlDelInspect_Hsp and sqlDelInspect_OneRec, but not in sqlDelInspect_Patient, so a command
    ''' for the patient-wide delete needs only prmPATIENT_NO. Public Const values are copied into
    ''' each calling assembly when that assembly is compiled. A caller built in another project
    ''' therefore keeps the old text until it is rebuilt after a change here.
    ''' </summary>
    Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"
    Public Const prmCH_NO As String = "@CH_NO"
    ''' <summary>
    ''' The three date names are numbered 1 to 3 without zero padding, unlike the entry names below.
    ''' The entry formatting therefore cannot produce them.
    ''' </summary>
    Public Const prmINSPECT1_DT As String = "@INSPECT1_DT"
    Public Const prmINSPECT2_DT As String = "@INSPECT2_DT"
    ''' <summary>
    ''' INSPECT3_DT closes the date group. The entry names start right after it, just as
    ''' INSPECT001_1 follows INSPECT3_DT in both SELECT lists.
    ''' </summary>
    Public Const prmINSPECT3_DT As String = "@INSPECT3_DT"
    Public Const prmINSPECT001_1 As String = "@INSPECT001_1"
    Public Const prmINSPECT001_2 As String = "@INSPECT001_2"
    Public Const prmINSPECT001_3 As String = "@INSPECT001_3"
    Public Const prmDOCTOR001_CD As String = "@DOCTOR001_CD"
    Public Const prmINSPECT002_1 As String = "@INSPECT002_1"
    Public Const prmINSPECT002_2 As String = "@INSPECT002_2"
    Public Const prmINSPECT002_3 As String = "@INSPECT002_3"
    Public Const prmDOCTOR002_CD As String = "@DOCTOR002_CD"
    Public Const prmINSPECT003_1 As String = "@INSPECT003_1"
    Public Const prmINSPECT003_2 As String = "@INSPECT003_2"
    Public Const prmINSPECT003_3 As String = "@INSPECT003_3"
    Public Const prmDOCTOR003_CD As String = "@DOCTOR003_CD"
    Public Const prmINSPECT004_1 As String = "@INSPECT004_1"
    Public Const prmINSPECT004_2 As String = "@INSPECT004_2"
    Public Const prmINSPECT004_3 As String = "@INSPECT004_3"
    Public Const prmDOCTOR004_CD As String = "@DOCTOR004_CD"
    Public Const prmINSPECT005_1 As String = "@INSPECT005_1"
    Public Const prmINSPECT005_2 As String = "@INSPECT005_2"
    Public Const prmINSPECT005_3 As String = "@INSPECT005_3"
    Public Const prmDOCTOR005_CD As String = "@DOCTOR005_CD"
    Public Const prmINSPECT006_1 As String = "@INSPECT006_1"
    Public Const prmINSPECT006_2 As String = "@INSPECT006_2"
    Public Const prmINSPECT006_3 As String = "@INSPECT006_3"
    Public Const prmDOCTOR006_CD As String = "@DOCTOR006_CD"
    Public Const prmINSPECT007_1 As String = "@INSPECT007_1"
    Public Const prmINSPECT007_2 As String = "@INSPECT007_2"
    Public Const prmINSPECT007_3 As String = "@INSPECT007_3"
    Public Const prmDOCTOR007_CD As String = "@DOCTOR007_CD"
    Public Const prmINSPECT008_1 As String = "@INSPECT008_1"
    Public Const prmINSPECT008_2 As String = "@INSPECT008_2"
    Public Const prmINSPECT008_3 As String = "@INSPECT008_3"
    Public Const prmDOCTOR008_CD As String = "@DOCTOR008_CD"
    Public Const prmINSPECT009_1 As String = "@INSPECT009_1"
    Public Const prmINSPECT009_2 As String = "@INSPECT009_2"
    Public Const prmINSPECT009_3 As String = "@INSPECT009_3"
    Public Const prmDOCTOR009_CD As String = "@DOCTOR009_CD"
    Public Const prmINSPECT010_1 As String = "@INSPECT010_1"
    Public Const prmINSPECT010_2 As String = "@INSPECT010_2"
    Public Const prmINSPECT010_3 As String = "@INSPECT010_3"
    Public Const prmDOCTOR010_CD As String = "@DOCTOR010_CD"
    Public Const prmINSPECT011_1 As String = "@INSPECT011_1"
    Public Const prmINSPECT011_2 As String = "@INSPECT011_2"
    Public Const prmINSPECT011_3 As String = "@INSPECT011_3"
    Public Const prmDOCTOR011_CD As String = "@DOCTOR011_CD"
    Public Const prmINSPECT012_1 As String = "@INSPECT012_1"
    Public Const prmINSPECT012_2 As String = "@INSPECT012_2"
    Public Const prmINSPECT012_3 As String = "@INSPECT012_3"
    Public Const prmDOCTOR012_CD As String = "@DOCTOR012_CD"
    Public Const prmINSPECT013_1 As String = "@INSPECT013_1"
    Public Const prmINSPECT013_2 As String = "@INSPECT013_2"
    Public Const prmINSPECT013_3 As String = "@INSPECT013_3"
    Public Const prmDOCTOR013_CD As String = "@DOCTOR013_CD"
    Public Const prmINSPECT014_1 As String = "@INSPECT014_1"
    Public Const prmINSPECT014_2 As String = "@INSPECT014_2"
    Public Const prmINSPECT014_3 As String = "@INSPECT014_3"
    Public Const prmDOCTOR014_CD As String = "@DOCTOR014_CD"
    Public Const prmINSPECT015_1 As String = "@INSPECT015_1"
    Public Const prmINSPECT015_2 As String = "@INSPECT015_2"
    Public Const prmINSPECT015_3 As String = "@INSPECT015_3"
    Public Const prmDOCTOR015_CD As String = "@DOCTOR015_CD"
    Public Const prmINSPECT016_1 As String = "@INSPECT016_1"
    Public Const prmINSPECT016_2 As String = "@INSPECT016_2"
    Public Const prmINSPECT016_3 As String = "@INSPECT016_3"
    Public Const prmDOCTOR016_CD As String = "@DOCTOR016_CD"
    Public Const prmINSPECT017_1 As String = "@INSPECT017_1"
    Public Const prmINSPECT017_2 As String = "@INSPECT017_2"
    Public Const prmINSPECT017_3 As String = "@INSPECT017_3"
    Public Const prmDOCTOR017_CD As String = "@DOCTOR017_CD"
    Public Const prmINSPECT018_1 As String = "@INSPECT018_1"
    Public Const prmINSPECT018_2 As String = "@INSPECT018_2"
    Public Const prmINSPECT018_3 As String = "@INSPECT018_3"
    Public Const prmDOCTOR018_CD As String = "@DOCTOR018_CD"
    Public Const prmINSPECT019_1 As String = "@INSPECT019_1"
    Public Const prmINSPECT019_2 As String = "@INSPECT019_2"
    Public Const prmINSPECT019_3 As String = "@INSPECT019_3"
    Public Const prmDOCTOR019_CD As String = "@DOCTOR019_CD"
    Public Const prmINSPECT020_1 As String = "@INSPECT020_1"
    Public Const prmINSPECT020_2 As String = "@INSPECT020_2"
    Public Const prmINSPECT020_3 As String = "@INSPECT020_3"
    Public Const prmDOCTOR020_CD As String = "@DOCTOR020_CD"
    Public Const prmINSPECT021_1 As String = "@INSPECT021_1"
    Public Const prmINSPECT021_2 As String = "@INSPECT021_2"
    Public Const prmINSPECT021_3 As String = "@INSPECT021_3"
    Public Const prmDOCTOR021_CD As String = "@DOCTOR021_CD"
    Public Const prmINSPECT022_1 As String = "@INSPECT022_1"
    Public Const prmINSPECT022_2 As String = "@INSPECT022_2"
    Public Const prmINSPECT022_3 As String = "@INSPECT022_3"
    Public Const prmDOCTOR022_CD As String = "@DOCTOR022_CD"
    Public Const prmINSPECT023_1 As String = "@INSPECT023_1"
    Public Const prmINSPECT023_2 As String = "@INSPECT023_2"
    Public Const prmINSPECT023_3 As String = "@INSPECT023_3"
    Public Const prmDOCTOR023_CD As String = "@DOCTOR023_CD"
    Public Const prmINSPECT024_1 As String = "@INSPECT024_1"
    Public Const prmINSPECT024_2 As String = "@INSPECT024_2"
    Public Const prmINSPECT024_3 As String = "@INSPECT024_3"
    Public Const prmDOCTOR024_CD As String = "@DOCTOR024_CD"
    Public Const prmINSPECT025_1 As String = "@INSPECT025_1"
    Public Const prmINSPECT025_2 As String = "@INSPECT025_2"
    Public Const prmINSPECT025_3 As String = "@INSPECT025_3"
    Public Const prmDOCTOR025_CD As String = "@DOCTOR025_CD"
    Public Const prmINSPECT026_1 As String = "@INSPECT026_1"
    Public Const prmINSPECT026_2 As String = "@INSPECT026_2"
    Public Const prmINSPECT026_3 As String = "@INSPECT026_3"
    Public Const prmDOCTOR026_CD As String = "@DOCTOR026_CD"
    Public Const prmINSPECT027_1 As String = "@INSPECT027_1"
    Public Const prmINSPECT027_2 As String = "@INSPECT027_2"
    Public Const prmINSPECT027_3 As String = "@INSPECT027_3"
    Public Const prmDOCTOR027_CD As String = "@DOCTOR027_CD"
    Public Const prmINSPECT028_1 As String = "@INSPECT028_1"
    Public Const prmINSPECT028_2 As String = "@INSPECT028_2"
    Public Const prmINSPECT028_3 As String = "@INSPECT028_3"
    Public Const prmDOCTOR028_CD As String = "@DOCTOR028_CD"
    Public Const prmINSPECT029_1 As String = "@INSPECT029_1"
    Public Const prmINSPECT029_2 As String = "@INSPECT029_2"
    Public Const prmINSPECT029_3 As String = "@INSPECT029_3"
    Public Const prmDOCTOR029_CD As String = "@DOCTOR029_CD"
    Public Const prmINSPECT030_1 As String = "@INSPECT030_1"
    Public Const prmINSPECT030_2 As String = "@INSPECT030_2"
    Public Const prmINSPECT030_3 As String = "@INSPECT030_3"
    Public Const prmDOCTOR030_CD As String = "@DOCTOR030_CD"
    Public Const prmINSPECT031_1 As String = "@INSPECT031_1"
    Public Const prmINSPECT031_2 As String = "@INSPECT031_2"
    Public Const prmINSPECT031_3 As String = "@INSPECT031_3"
    Public Const prmDOCTOR031_CD As String = "@DOCTOR031_CD"
    Public Const prmINSPECT032_1 As String = "@INSPECT032_1"
    Public Const prmINSPECT032_2 As String = "@INSPECT032_2"
    Public Const prmINSPECT032_3 As String = "@INSPECT032_3"
    Public Const prmDOCTOR032_CD As String = "@DOCTOR032_CD"
    Public Const prmINSPECT033_1 As String = "@INSPECT033_1"
    Public Const prmINSPECT033_2 As String = "@INSPECT033_2"
    Public Const prmINSPECT033_3 As String = "@INSPECT033_3"
    Public Const prmDOCTOR033_CD As String = "@DOCTOR033_CD"
    Public Const prmINSPECT034_1 As String = "@INSPECT034_1"
    Public Const prmINSPECT034_2 As String = "@INSPECT034_2"
    Public Const prmINSPECT034_3 As String = "@INSPECT034_3"
    Public Const prmDOCTOR034_CD As String = "@DOCTOR034_CD"
    Public Const prmINSPECT035_1 As String = "@INSPECT035_1"
    Public Const prmINSPECT035_2 As String = "@INSPECT035_2"
    Public Const prmINSPECT035_3 As String = "@INSPECT035_3"
    Public Const prmDOCTOR035_CD As String = "@DOCTOR035_CD"
    Public Const prmINSPECT036_1 As String = "@INSPECT036_1"
    Public Const prmINSPECT036_2 As String = "@INSPECT036_2"
    Public Const prmINSPECT036_3 As String = "@INSPECT036_3"
    Public Const prmDOCTOR036_CD As String = "@DOCTOR036_CD"
    Public Const prmINSPECT037_1 As String = "@INSPECT037_1"
    Public Const prmINSPECT037_2 As String = "@INSPECT037_2"
    Public Const prmINSPECT037_3 As String = "@INSPECT037_3"
    Public Const prmDOCTOR037_CD As String = "@DOCTOR037_CD"
    Public Const prmINSPECT038_1 As String = "@INSPECT038_1"
    Public Const prmINSPECT038_2 As String = "@INSPECT038_2"
    Public Const prmINSPECT038_3 As String = "@INSPECT038_3"
    Public Const prmDOCTOR038_CD As String = "@DOCTOR038_CD"
    Public Const prmINSPECT039_1 As String = "@INSPECT039_1"
    Public Const prmINSPECT039_2 As String = "@INSPECT039_2"
    Public Const prmINSPECT039_3 As String = "@INSPECT039_3"
    Public Const prmDOCTOR039_CD As String = "@DOCTOR039_CD"
    Public Const prmINSPECT040_1 As String = "@INSPECT040_1"
    Public Const prmINSPECT040_2 As String = "@INSPECT040_2"
    Public Const prmINSPECT040_3 As String = "@INSPECT040_3"
    ''' <summary>
    ''' DOCTOR040_CD is the last entry name, and the five trailing names follow directly. The
    ''' padding leaves room for numbers up to 999, but no constant, column or placeholder here goes
    ''' past 040. A higher entry number built by formatting therefore names nothing in this class.
    ''' </summary>
    Public Const prmDOCTOR040_CD As String = "@DOCTOR040_CD"
    ''' <summary>
    ''' These five names follow the forty entries in the same order as the last five columns of both
    ''' SELECT lists.
    ''' </summary>
    Public Const prmAUDITOR_CD As String = "@AUDITOR_CD"
    ''' <summary>
    ''' FINISHING_FLG is the second of the five trailing names. Like the other four, it carries no
    ''' number, so neither the entry pattern nor the date pattern can produce it, and it must be
    ''' referenced through this constant.
    ''' </summary>
    Public Const prmFINISHING_FLG As String = "@FINISHING_FLG"
    ''' <summary>
    ''' Unlike the numbered dates INSPECT1_DT to INSPECT3_DT, this date name carries no digit. Its
    ''' only separator after INSPECT is an underscore.
    ''' </summary>
    Public Const prmINSPECT_FINISHING_DT As String = "@INSPECT_FINISHING_DT"
    ''' <summary>
    ''' No WHERE clause in this class refers to LASTUPDUSER_CD or LASTUPD_DT, or to any other
    ''' non-key name. Only the three key placeholders appear in the statement texts.
    ''' </summary>
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    ''' <summary>
    ''' LASTUPD_DT shares the _DT suffix with the date names. Counting INSPECT_FINISHING_DT and the
    ''' three INSPECTn_DT names, five parameter names here end in _DT.
    ''' </summary>
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"
    ''' <summary>
    ''' Each itm value is the bare column name, which is the prm value without its leading "@".
    ''' Reading result columns by these names rather than by ordinal keeps callers correct if the
    ''' column order in the SELECT lists changes. A misspelled name fails only at run time, when the
    ''' column is looked up.
    ''' </summary>
    Public Const itmPATIENT_NO As String = "PATIENT_NO"
    ''' <summary>
    ''' Adding "@" to an itm value gives the matching prm value, so "@" &amp; itmHSP_HISTORY_NO
    ''' equals prmHSP_HISTORY_NO. The two groups are separate literals, so renaming a column means
    ''' changing both of them and the names written into the SQL strings. HSP_HISTORY_NO sits at
    ''' zero-based position 1 in both SELECT lists, after PATIENT_NO at 0.
    ''' </summary>
    Public Const itmHSP_HISTORY_NO As String = "HSP_HISTORY_NO"
    ''' <summary>
    ''' CH_NO is at zero-based position 2, the last key column. A reader that fetches by ordinal
    ''' rather than by this name finds the three dates starting at position 3.
    ''' </summary>
    Public Const itmCH_NO As String = "CH_NO"
    ''' <summary>
    ''' The same unpadded 1 to 3 numbering as the parameter names applies to these date columns.
    ''' </summary>
    Public Const itmINSPECT1_DT As String = "INSPECT1_DT"
    ''' <summary>
    ''' In both SELECT lists, INSPECT1_DT, INSPECT2_DT and INSPECT3_DT sit at zero-based positions
    ''' 3, 4 and 5, so this column is position 4.
    ''' </summary>
    Public Const itmINSPECT2_DT As String = "INSPECT2_DT"
    ''' <summary>
    ''' INSPECT3_DT at position 5 is the last column before the entries; entry 1 begins at position
    ''' 6.
    ''' </summary>
    Public Const itmINSPECT3_DT As String = "INSPECT3_DT"
    ''' <summary>
    ''' Same four-name layout per entry as the prm group: for entry n = 12 the names are
    ''' INSPECT012_1, INSPECT012_2, INSPECT012_3 and DOCTOR012_CD.
    ''' </summary>
    Public Const itmINSPECT001_1 As String = "INSPECT001_1"
    ''' <summary>
    ''' Entry n starts at zero-based column 6 + 4 × (n − 1), counting the three keys and three dates
    ''' ahead of it, and its DOCTORnnn_CD is three columns later. For n = 1 that puts INSPECT001_1
    ''' at 6, this INSPECT001_2 at 7, INSPECT001_3 at 8 and DOCTOR001_CD at 9.
    ''' </summary>
    Public Const itmINSPECT001_2 As String = "INSPECT001_2"
    Public Const itmINSPECT001_3 As String = "INSPECT001_3"
    Public Const itmDOCTOR001_CD As String = "DOCTOR001_CD"
    Public Const itmINSPECT002_1 As String = "INSPECT002_1"
    Public Const itmINSPECT002_2 As String = "INSPECT002_2"
    Public Const itmINSPECT002_3 As String = "INSPECT002_3"
    Public Const itmDOCTOR002_CD As String = "DOCTOR002_CD"
    Public Const itmINSPECT003_1 As String = "INSPECT003_1"
    Public Const itmINSPECT003_2 As String = "INSPECT003_2"
    Public Const itmINSPECT003_3 As String = "INSPECT003_3"
    Public Const itmDOCTOR003_CD As String = "DOCTOR003_CD"
    Public Const itmINSPECT004_1 As String = "INSPECT004_1"
    Public Const itmINSPECT004_2 As String = "INSPECT004_2"
    Public Const itmINSPECT004_3 As String = "INSPECT004_3"
    Public Const itmDOCTOR004_CD As String = "DOCTOR004_CD"
    Public Const itmINSPECT005_1 As String = "INSPECT005_1"
    Public Const itmINSPECT005_2 As String = "INSPECT005_2"
    Public Const itmINSPECT005_3 As String = "INSPECT005_3"
    Public Const itmDOCTOR005_CD As String = "DOCTOR005_CD"
    Public Const itmINSPECT006_1 As String = "INSPECT006_1"
    Public Const itmINSPECT006_2 As String = "INSPECT006_2"
    Public Const itmINSPECT006_3 As String = "INSPECT006_3"
    Public Const itmDOCTOR006_CD As String = "DOCTOR006_CD"
    Public Const itmINSPECT007_1 As String = "INSPECT007_1"
    Public Const itmINSPECT007_2 As String = "INSPECT007_2"
    Public Const itmINSPECT007_3 As String = "INSPECT007_3"
    Public Const itmDOCTOR007_CD As String = "DOCTOR007_CD"
    Public Const itmINSPECT008_1 As String = "INSPECT008_1"
    Public Const itmINSPECT008_2 As String = "INSPECT008_2"
    Public Const itmINSPECT008_3 As String = "INSPECT008_3"
    Public Const itmDOCTOR008_CD As String = "DOCTOR008_CD"
    Public Const itmINSPECT009_1 As String = "INSPECT009_1"
    Public Const itmINSPECT009_2 As String = "INSPECT009_2"
    Public Const itmINSPECT009_3 As String = "INSPECT009_3"
    Public Const itmDOCTOR009_CD As String = "DOCTOR009_CD"
    ''' <summary>
    ''' Entry 10 is written "010" with a single leading zero. A name typed as INSPECT10_1 matches no
    ''' column in the SELECT lists, and the mistake shows only when the lookup runs.
    ''' </summary>
    Public Const itmINSPECT010_1 As String = "INSPECT010_1"
    Public Const itmINSPECT010_2 As String = "INSPECT010_2"
    Public Const itmINSPECT010_3 As String = "INSPECT010_3"
    Public Const itmDOCTOR010_CD As String = "DOCTOR010_CD"
    Public Const itmINSPECT011_1 As String = "INSPECT011_1"
    Public Const itmINSPECT011_2 As String = "INSPECT011_2"
    Public Const itmINSPECT011_3 As String = "INSPECT011_3"
    Public Const itmDOCTOR011_CD As String = "DOCTOR011_CD"
    Public Const itmINSPECT012_1 As String = "INSPECT012_1"
    Public Const itmINSPECT012_2 As String = "INSPECT012_2"
    Public Const itmINSPECT012_3 As String = "INSPECT012_3"
    Public Const itmDOCTOR012_CD As String = "DOCTOR012_CD"
    Public Const itmINSPECT013_1 As String = "INSPECT013_1"
    Public Const itmINSPECT013_2 As String = "INSPECT013_2"
    Public Const itmINSPECT013_3 As String = "INSPECT013_3"
    Public Const itmDOCTOR013_CD As String = "DOCTOR013_CD"
    Public Const itmINSPECT014_1 As String = "INSPECT014_1"
    Public Const itmINSPECT014_2 As String = "INSPECT014_2"
    Public Const itmINSPECT014_3 As String = "INSPECT014_3"
    Public Const itmDOCTOR014_CD As String = "DOCTOR014_CD"
    Public Const itmINSPECT015_1 As String = "INSPECT015_1"
    Public Const itmINSPECT015_2 As String = "INSPECT015_2"
    Public Const itmINSPECT015_3 As String = "INSPECT015_3"
    Public Const itmDOCTOR015_CD As String = "DOCTOR015_CD"
    Public Const itmINSPECT016_1 As String = "INSPECT016_1"
    Public Const itmINSPECT016_2 As String = "INSPECT016_2"
    Public Const itmINSPECT016_3 As String = "INSPECT016_3"
    Public Const itmDOCTOR016_CD As String = "DOCTOR016_CD"
    Public Const itmINSPECT017_1 As String = "INSPECT017_1"
    Public Const itmINSPECT017_2 As String = "INSPECT017_2"
    Public Const itmINSPECT017_3 As String = "INSPECT017_3"
    Public Const itmDOCTOR017_CD As String = "DOCTOR017_CD"
    Public Const itmINSPECT018_1 As String = "INSPECT018_1"
    Public Const itmINSPECT018_2 As String = "INSPECT018_2"
    Public Const itmINSPECT018_3 As String = "INSPECT018_3"
    Public Const itmDOCTOR018_CD As String = "DOCTOR018_CD"
    Public Const itmINSPECT019_1 As String = "INSPECT019_1"
    Public Const itmINSPECT019_2 As String = "INSPECT019_2"
    Public Const itmINSPECT019_3 As String = "INSPECT019_3"
    Public Const itmDOCTOR019_CD As String = "DOCTOR019_CD"
    ''' <summary>
    ''' For n = 20 the position formula gives 6 + 4 × 19 = 82. INSPECT020_1 is therefore at 82,
    ''' INSPECT020_2 at 83, INSPECT020_3 at 84 and DOCTOR020_CD at 85.
    ''' </summary>
    Public Const itmINSPECT020_1 As String = "INSPECT020_1"
    Public Const itmINSPECT020_2 As String = "INSPECT020_2"
    Public Const itmINSPECT020_3 As String = "INSPECT020_3"
    Public Const itmDOCTOR020_CD As String = "DOCTOR020_CD"
    Public Const itmINSPECT021_1 As String = "INSPECT021_1"
    Public Const itmINSPECT021_2 As String = "INSPECT021_2"
    Public Const itmINSPECT021_3 As String = "INSPECT021_3"
    Public Const itmDOCTOR021_CD As String = "DOCTOR021_CD"
    Public Const itmINSPECT022_1 As String = "INSPECT022_1"
    Public Const itmINSPECT022_2 As String = "INSPECT022_2"
    Public Const itmINSPECT022_3 As String = "INSPECT022_3"
    Public Const itmDOCTOR022_CD As String = "DOCTOR022_CD"
    Public Const itmINSPECT023_1 As String = "INSPECT023_1"
    Public Const itmINSPECT023_2 As String = "INSPECT023_2"
    Public Const itmINSPECT023_3 As String = "INSPECT023_3"
    Public Const itmDOCTOR023_CD As String = "DOCTOR023_CD"
    Public Const itmINSPECT024_1 As String = "INSPECT024_1"
    Public Const itmINSPECT024_2 As String = "INSPECT024_2"
    Public Const itmINSPECT024_3 As String = "INSPECT024_3"
    Public Const itmDOCTOR024_CD As String = "DOCTOR024_CD"
    Public Const itmINSPECT025_1 As String = "INSPECT025_1"
    Public Const itmINSPECT025_2 As String = "INSPECT025_2"
    Public Const itmINSPECT025_3 As String = "INSPECT025_3"
    Public Const itmDOCTOR025_CD As String = "DOCTOR025_CD"
    Public Const itmINSPECT026_1 As String = "INSPECT026_1"
    Public Const itmINSPECT026_2 As String = "INSPECT026_2"
    Public Const itmINSPECT026_3 As String = "INSPECT026_3"
    Public Const itmDOCTOR026_CD As String = "DOCTOR026_CD"
    Public Const itmINSPECT027_1 As String = "INSPECT027_1"
    Public Const itmINSPECT027_2 As String = "INSPECT027_2"
    Public Const itmINSPECT027_3 As String = "INSPECT027_3"
    Public Const itmDOCTOR027_CD As String = "DOCTOR027_CD"
    Public Const itmINSPECT028_1 As String = "INSPECT028_1"
    Public Const itmINSPECT028_2 As String = "INSPECT028_2"
    Public Const itmINSPECT028_3 As String = "INSPECT028_3"
    Public Const itmDOCTOR028_CD As String = "DOCTOR028_CD"
    Public Const itmINSPECT029_1 As String = "INSPECT029_1"
    Public Const itmINSPECT029_2 As String = "INSPECT029_2"
    Public Const itmINSPECT029_3 As String = "INSPECT029_3"
    Public Const itmDOCTOR029_CD As String = "DOCTOR029_CD"
    ''' <summary>
    ''' For n = 30 the position formula gives 6 + 4 × 29 = 122, so INSPECT030_1 is at 122 and
    ''' DOCTOR030_CD at 125.
    ''' </summary>
    Public Const itmINSPECT030_1 As String = "INSPECT030_1"
    Public Const itmINSPECT030_2 As String = "INSPECT030_2"
    Public Const itmINSPECT030_3 As String = "INSPECT030_3"
    Public Const itmDOCTOR030_CD As String = "DOCTOR030_CD"
    Public Const itmINSPECT031_1 As String = "INSPECT031_1"
    Public Const itmINSPECT031_2 As String = "INSPECT031_2"
    Public Const itmINSPECT031_3 As String = "INSPECT031_3"
    Public Const itmDOCTOR031_CD As String = "DOCTOR031_CD"
    Public Const itmINSPECT032_1 As String = "INSPECT032_1"
    Public Const itmINSPECT032_2 As String = "INSPECT032_2"
    Public Const itmINSPECT032_3 As String = "INSPECT032_3"
    Public Const itmDOCTOR032_CD As String = "DOCTOR032_CD"
    Public Const itmINSPECT033_1 As String = "INSPECT033_1"
    Public Const itmINSPECT033_2 As String = "INSPECT033_2"
    Public Const itmINSPECT033_3 As String = "INSPECT033_3"
    Public Const itmDOCTOR033_CD As String = "DOCTOR033_CD"
    Public Const itmINSPECT034_1 As String = "INSPECT034_1"
    Public Const itmINSPECT034_2 As String = "INSPECT034_2"
    Public Const itmINSPECT034_3 As String = "INSPECT034_3"
    Public Const itmDOCTOR034_CD As String = "DOCTOR034_CD"
    Public Const itmINSPECT035_1 As String = "INSPECT035_1"
    Public Const itmINSPECT035_2 As String = "INSPECT035_2"
    Public Const itmINSPECT035_3 As String = "INSPECT035_3"
    Public Const itmDOCTOR035_CD As String = "DOCTOR035_CD"
    Public Const itmINSPECT036_1 As String = "INSPECT036_1"
    Public Const itmINSPECT036_2 As String = "INSPECT036_2"
    Public Const itmINSPECT036_3 As String = "INSPECT036_3"
    Public Const itmDOCTOR036_CD As String = "DOCTOR036_CD"
    Public Const itmINSPECT037_1 As String = "INSPECT037_1"
    Public Const itmINSPECT037_2 As String = "INSPECT037_2"
    Public Const itmINSPECT037_3 As String = "INSPECT037_3"
    Public Const itmDOCTOR037_CD As String = "DOCTOR037_CD"
    Public Const itmINSPECT038_1 As String = "INSPECT038_1"
    Public Const itmINSPECT038_2 As String = "INSPECT038_2"
    Public Const itmINSPECT038_3 As String = "INSPECT038_3"
    Public Const itmDOCTOR038_CD As String = "DOCTOR038_CD"
    Public Const itmINSPECT039_1 As String = "INSPECT039_1"
    Public Const itmINSPECT039_2 As String = "INSPECT039_2"
    Public Const itmINSPECT039_3 As String = "INSPECT039_3"
    Public Const itmDOCTOR039_CD As String = "DOCTOR039_CD"
    ''' <summary>
    ''' For n = 40 the position formula gives 6 + 4 × 39 = 162, so the last entry spans positions
    ''' 162 to 165.
    ''' </summary>
    Public Const itmINSPECT040_1 As String = "INSPECT040_1"
    Public Const itmINSPECT040_2 As String = "INSPECT040_2"
    Public Const itmINSPECT040_3 As String = "INSPECT040_3"
    ''' <summary>
    ''' DOCTOR040_CD at position 165 is the last entry column. Everything from position 166 onward
    ''' is one of the five trailing columns.
    ''' </summary>
    Public Const itmDOCTOR040_CD As String = "DOCTOR040_CD"
    ''' <summary>
    ''' The trailing columns sit at zero-based positions 166 to 170: AUDITOR_CD at 166,
    ''' FINISHING_FLG at 167, INSPECT_FINISHING_DT at 168, LASTUPDUSER_CD at 169 and LASTUPD_DT at
    ''' 170.
    ''' </summary>
    Public Const itmAUDITOR_CD As String = "AUDITOR_CD"
    Public Const itmFINISHING_FLG As String = "FINISHING_FLG"
    ''' <summary>
    ''' INSPECT_FINISHING_DT shares the INSPECT prefix with the entry and date columns. A filter
    ''' that gathers entry columns by the "INSPECT" prefix alone would also collect this column and
    ''' the three date columns, unless it also requires three digits after the prefix.
    ''' </summary>
    Public Const itmINSPECT_FINISHING_DT As String = "INSPECT_FINISHING_DT"
    ''' <summary>
    ''' LASTUPDUSER_CD has no underscore between LASTUPD and USER, while LASTUPD_DT below does. Each
    ''' must be spelled exactly as written to match its column.
    ''' </summary>
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
    ''' <summary>
    ''' LASTUPD_DT is the last column, at position 170. A row from either SELECT has 171 fields, so
    ''' valid ordinals run from 0 to 170.
    ''' </summary>
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"
    ''' <summary>
    ''' Returns every row of LORRIRIA_INSPECT, with no WHERE and no ORDER BY, so row order is whatever
    ''' the server produces. It is Private, so only code inside this class can reach it. Its column
    ''' list matches sqlSelInspect_OneRec item for item. That is 3 key columns, 3 dates, 40 entries
    ''' of 4 columns (160) and 5 trailing columns, 171 in all. The text is built only from &amp; on
    ''' literals, so it is a constant expression fixed at compile time. The trailing space in ",
    ''' LASTUPD_DT " is the only separator before FROM; without it the text reads "LASTUPD_DTFROM"
    ''' and fails to parse.
    ''' </summary>
    Private Const sqlSelect_Inspect As String = _
       "SELECT " & _
        "PATIENT_NO" & _
        ", HSP_HISTORY_NO" & _
        ", CH_NO" & _
        ", INSPECT1_DT" & _
        ", INSPECT2_DT" & _
        ", INSPECT3_DT" & _
        ", INSPECT001_1" & _
        ", INSPECT001_2" & _
        ", INSPECT001_3" & _
        ", DOCTOR001_CD" & _
        ", INSPECT002_1" & _
        ", INSPECT002_2" & _
        ", INSPECT002_3" & _
        ", DOCTOR002_CD" & _
        ", INSPECT003_1" & _
        ", INSPECT003_2" & _
        ", INSPECT003_3" & _
        ", DOCTOR003_CD" & _
        ", INSPECT004_1" & _
        ", INSPECT004_2" & _
        ", INSPECT004_3" & _
        ", DOCTOR004_CD" & _
        ", INSPECT005_1" & _
        ", INSPECT005_2" & _
        ", INSPECT005_3" & _
        ", DOCTOR005_CD" & _
        ", INSPECT006_1" & _
        ", INSPECT006_2" & _
        ", INSPECT006_3" & _
        ", DOCTOR006_CD" & _
        ", INSPECT007_1" & _
        ", INSPECT007_2" & _
        ", INSPECT007_3" & _
        ", DOCTOR007_CD" & _
        ", INSPECT008_1" & _
        ", INSPECT008_2" & _
        ", INSPECT008_3" & _
        ", DOCTOR008_CD" & _
        ", INSPECT009_1" & _
        ", INSPECT009_2" & _
        ", INSPECT009_3" & _
        ", DOCTOR009_CD" & _
        ", INSPECT010_1" & _
        ", INSPECT010_2" & _
        ", INSPECT010_3" & _
        ", DOCTOR010_CD" & _
        ", INSPECT011_1" & _
        ", INSPECT011_2" & _
        ", INSPECT011_3" & _
        ", DOCTOR011_CD" & _
        ", INSPECT012_1" & _
        ", INSPECT012_2" & _
        ", INSPECT012_3" & _
        ", DOCTOR012_CD" & _
        ", INSPECT013_1" & _
        ", INSPECT013_2" & _
        ", INSPECT013_3" & _
        ", DOCTOR013_CD" & _
        ", INSPECT014_1" & _
        ", INSPECT014_2" & _
        ", INSPECT014_3" & _
        ", DOCTOR014_CD" & _
        ", INSPECT015_1" & _
        ", INSPECT015_2" & _
        ", INSPECT015_3" & _
        ", DOCTOR015_CD" & _
        ", INSPECT016_1" & _
        ", INSPECT016_2" & _
        ", INSPECT016_3" & _
        ", DOCTOR016_CD" & _
        ", INSPECT017_1" & _
        ", INSPECT017_2" & _
        ", INSPECT017_3" & _
        ", DOCTOR017_CD" & _
        ", INSPECT018_1" & _
        ", INSPECT018_2" & _
        ", INSPECT018_3" & _
        ", DOCTOR018_CD" & _
        ", INSPECT019_1" & _
        ", INSPECT019_2" & _
        ", INSPECT019_3" & _
        ", DOCTOR019_CD" & _
        ", INSPECT020_1" & _
        ", INSPECT020_2" & _
        ", INSPECT020_3" & _
        ", DOCTOR020_CD" & _
        ", INSPECT021_1" & _
        ", INSPECT021_2" & _
        ", INSPECT021_3" & _
        ", DOCTOR021_CD" & _
        ", INSPECT022_1" & _
        ", INSPECT022_2" & _
        ", INSPECT022_3" & _
        ", DOCTOR022_CD" & _
        ", INSPECT023_1" & _
        ", INSPECT023_2" & _
        ", INSPECT023_3" & _
        ", DOCTOR023_CD" & _
        ", INSPECT024_1" & _
        ", INSPECT024_2" & _
        ", INSPECT024_3" & _
        ", DOCTOR024_CD" & _
        ", INSPECT025_1" & _
        ", INSPECT025_2" & _
        ", INSPECT025_3" & _
        ", DOCTOR025_CD" & _
        ", INSPECT026_1" & _
        ", INSPECT026_2" & _
        ", INSPECT026_3" & _
        ", DOCTOR026_CD" & _
        ", INSPECT027_1" & _
        ", INSPECT027_2" & _
        ", INSPECT027_3" & _
        ", DOCTOR027_CD" & _
        ", INSPECT028_1" & _
        ", INSPECT028_2" & _
        ", INSPECT028_3" & _
        ", DOCTOR028_CD" & _
        ", INSPECT029_1" & _
        ", INSPECT029_2" & _
        ", INSPECT029_3" & _
        ", DOCTOR029_CD" & _
        ", INSPECT030_1" & _
        ", INSPECT030_2" & _
        ", INSPECT030_3" & _
        ", DOCTOR030_CD" & _
        ", INSPECT031_1" & _
        ", INSPECT031_2" & _
        ", INSPECT031_3" & _
        ", DOCTOR031_CD" & _
        ", INSPECT032_1" & _
        ", INSPECT032_2" & _
        ", INSPECT032_3" & _
        ", DOCTOR032_CD" & _
        ", INSPECT033_1" & _
        ", INSPECT033_2" & _
        ", INSPECT033_3" & _
        ", DOCTOR033_CD" & _
        ", INSPECT034_1" & _
        ", INSPECT034_2" & _
        ", INSPECT034_3" & _
        ", DOCTOR034_CD" & _
        ", INSPECT035_1" & _
        ", INSPECT035_2" & _
        ", INSPECT035_3" & _
        ", DOCTOR035_CD" & _
        ", INSPECT036_1" & _
        ", INSPECT036_2" & _
        ", INSPECT036_3" & _
        ", DOCTOR036_CD" & _
        ", INSPECT037_1" & _
        ", INSPECT037_2" & _
        ", INSPECT037_3" & _
        ", DOCTOR037_CD" & _
        ", INSPECT038_1" & _
        ", INSPECT038_2" & _
        ", INSPECT038_3" & _
        ", DOCTOR038_CD" & _
        ", INSPECT039_1" & _
        ", INSPECT039_2" & _
        ", INSPECT039_3" & _
        ", DOCTOR039_CD" & _
        ", INSPECT040_1" & _
        ", INSPECT040_2" & _
        ", INSPECT040_3" & _
        ", DOCTOR040_CD" & _
        ", AUDITOR_CD" & _
        ", FINISHING_FLG" & _
        ", INSPECT_FINISHING_DT" & _
        ", LASTUPDUSER_CD" & _
        ", LASTUPD_DT " & _
        "FROM " & _
        "LORRIRIA_INSPECT"
    ''' <summary>
    ''' Reads the rows for one chart, and all three key parameters must be on the command or it
    ''' fails when run. Nothing in the query limits the result to one row, so every row sharing the
    ''' three values comes back. No match gives an empty result, not an error. A parameter set to
    ''' DBNull.Value never matches, because "=" against NULL is not true in SQL. Leaving a
    ''' SqlParameter's Value as Nothing makes SqlClient report the parameter as not supplied. The
    ''' spaces ending "FROM LORRIRIA_INSPECT " and each "AND " keep the keywords apart once the pieces
    ''' are joined. A column added here has to be added to sqlSelect_Inspect at the same position
    ''' for the two lists to stay alike.
    ''' </summary>
    Public Const sqlSelInspect_OneRec As String = "SELECT " & _
        "PATIENT_NO" & _
        ", HSP_HISTORY_NO" & _
        ", CH_NO" & _
        ", INSPECT1_DT" & _
        ", INSPECT2_DT" & _
        ", INSPECT3_DT" & _
        ", INSPECT001_1" & _
        ", INSPECT001_2" & _
        ", INSPECT001_3" & _
        ", DOCTOR001_CD" & _
        ", INSPECT002_1" & _
        ", INSPECT002_2" & _
        ", INSPECT002_3" & _
        ", DOCTOR002_CD" & _
        ", INSPECT003_1" & _
        ", INSPECT003_2" & _
        ", INSPECT003_3" & _
        ", DOCTOR003_CD" & _
        ", INSPECT004_1" & _
        ", INSPECT004_2" & _
        ", INSPECT004_3" & _
        ", DOCTOR004_CD" & _
        ", INSPECT005_1" & _
        ", INSPECT005_2" & _
        ", INSPECT005_3" & _
        ", DOCTOR005_CD" & _
        ", INSPECT006_1" & _
        ", INSPECT006_2" & _
        ", INSPECT006_3" & _
        ", DOCTOR006_CD" & _
        ", INSPECT007_1" & _
        ", INSPECT007_2" & _
        ", INSPECT007_3" & _
        ", DOCTOR007_CD" & _
        ", INSPECT008_1" & _
        ", INSPECT008_2" & _
        ", INSPECT008_3" & _
        ", DOCTOR008_CD" & _
        ", INSPECT009_1" & _
        ", INSPECT009_2" & _
        ", INSPECT009_3" & _
        ", DOCTOR009_CD" & _
        ", INSPECT010_1" & _
        ", INSPECT010_2" & _
        ", INSPECT010_3" & _
        ", DOCTOR010_CD" & _
        ", INSPECT011_1" & _
        ", INSPECT011_2" & _
        ", INSPECT011_3" & _
        ", DOCTOR011_CD" & _
        ", INSPECT012_1" & _
        ", INSPECT012_2" & _
        ", INSPECT012_3" & _
        ", DOCTOR012_CD" & _
        ", INSPECT013_1" & _
        ", INSPECT013_2" & _
        ", INSPECT013_3" & _
        ", DOCTOR013_CD" & _
        ", INSPECT014_1" & _
        ", INSPECT014_2" & _
        ", INSPECT014_3" & _
        ", DOCTOR014_CD" & _
        ", INSPECT015_1" & _
        ", INSPECT015_2" & _
        ", INSPECT015_3" & _
        ", DOCTOR015_CD" & _
        ", INSPECT016_1" & _
        ", INSPECT016_2" & _
        ", INSPECT016_3" & _
        ", DOCTOR016_CD" & _
        ", INSPECT017_1" & _
        ", INSPECT017_2" & _
        ", INSPECT017_3" & _
        ", DOCTOR017_CD" & _
        ", INSPECT018_1" & _
        ", INSPECT018_2" & _
        ", INSPECT018_3" & _
        ", DOCTOR018_CD" & _
        ", INSPECT019_1" & _
        ", INSPECT019_2" & _
        ", INSPECT019_3" & _
        ", DOCTOR019_CD" & _
        ", INSPECT020_1" & _
        ", INSPECT020_2" & _
        ", INSPECT020_3" & _
        ", DOCTOR020_CD" & _
        ", INSPECT021_1" & _
        ", INSPECT021_2" & _
        ", INSPECT021_3" & _
        ", DOCTOR021_CD" & _
        ", INSPECT022_1" & _
        ", INSPECT022_2" & _
        ", INSPECT022_3" & _
        ", DOCTOR022_CD" & _
        ", INSPECT023_1" & _
        ", INSPECT023_2" & _
        ", INSPECT023_3" & _
        ", DOCTOR023_CD" & _
        ", INSPECT024_1" & _
        ", INSPECT024_2" & _
        ", INSPECT024_3" & _
        ", DOCTOR024_CD" & _
        ", INSPECT025_1" & _
        ", INSPECT025_2" & _
        ", INSPECT025_3" & _
        ", DOCTOR025_CD" & _
        ", INSPECT026_1" & _
        ", INSPECT026_2" & _
        ", INSPECT026_3" & _
        ", DOCTOR026_CD" & _
        ", INSPECT027_1" & _
        ", INSPECT027_2" & _
        ", INSPECT027_3" & _
        ", DOCTOR027_CD" & _
        ", INSPECT028_1" & _
        ", INSPECT028_2" & _
        ", INSPECT028_3" & _
        ", DOCTOR028_CD" & _
        ", INSPECT029_1" & _
        ", INSPECT029_2" & _
        ", INSPECT029_3" & _
        ", DOCTOR029_CD" & _
        ", INSPECT030_1" & _
        ", INSPECT030_2" & _
        ", INSPECT030_3" & _
        ", DOCTOR030_CD" & _
        ", INSPECT031_1" & _
        ", INSPECT031_2" & _
        ", INSPECT031_3" & _
        ", DOCTOR031_CD" & _
        ", INSPECT032_1" & _
        ", INSPECT032_2" & _
        ", INSPECT032_3" & _
        ", DOCTOR032_CD" & _
        ", INSPECT033_1" & _
        ", INSPECT033_2" & _
        ", INSPECT033_3" & _
        ", DOCTOR033_CD" & _
        ", INSPECT034_1" & _
        ", INSPECT034_2" & _
        ", INSPECT034_3" & _
        ", DOCTOR034_CD" & _
        ", INSPECT035_1" & _
        ", INSPECT035_2" & _
        ", INSPECT035_3" & _
        ", DOCTOR035_CD" & _
        ", INSPECT036_1" & _
        ", INSPECT036_2" & _
        ", INSPECT036_3" & _
        ", DOCTOR036_CD" & _
        ", INSPECT037_1" & _
        ", INSPECT037_2" & _
        ", INSPECT037_3" & _
        ", DOCTOR037_CD" & _
        ", INSPECT038_1" & _
        ", INSPECT038_2" & _
        ", INSPECT038_3" & _
        ", DOCTOR038_CD" & _
        ", INSPECT039_1" & _
        ", INSPECT039_2" & _
        ", INSPECT039_3" & _
        ", DOCTOR039_CD" & _
        ", INSPECT040_1" & _
        ", INSPECT040_2" & _
        ", INSPECT040_3" & _
        ", DOCTOR040_CD" & _
        ", AUDITOR_CD" & _
        ", FINISHING_FLG" & _
        ", INSPECT_FINISHING_DT" & _
        ", LASTUPDUSER_CD" & _
        ", LASTUPD_DT " & _
        "FROM LORRIRIA_INSPECT " & _
        "WHERE PATIENT_NO = @PATIENT_NO AND " & _
        "HSP_HISTORY_NO = @HSP_HISTORY_NO AND " & _
        "CH_NO = @CH_NO"
    Public Const sqlDelInspect_Patient As String = _
        "DELETE FROM LORRIRIA_INSPECT " & _
        "WHERE PATIENT_NO = @PATIENT_NO"
    Public Const sqlDelInspect_Hsp As String = _
        "DELETE FROM LORRIRIA_INSPECT " & _
        "WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO"
    ''' <summary>
    ''' This is the narrowest delete. Its WHERE clause is the same as in sqlSelInspect_OneRec, so
    ''' for the same three values it removes exactly the rows that query returns, including every
    ''' duplicate. It needs all three key parameters. Zero affected rows means no chart matched, not
    ''' a failure.
    ''' </summary>
    Public Const sqlDelInspect_OneRec As String = _
        "DELETE FROM LORRIRIA_INSPECT " & _
        "WHERE PATIENT_NO = @PATIENT_NO AND " & _
        "HSP_HISTORY_NO = @HSP_HISTORY_NO AND " & _
        "CH_NO = @CH_NO"
End Class
