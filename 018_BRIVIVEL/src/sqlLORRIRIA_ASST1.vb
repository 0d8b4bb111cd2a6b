''' <summary>
''' This class holds only constant values for the LORRIRIA_ASST1 table: parameter names (prm...), column
''' names (itm...) and the SQL statements. A row is keyed by PATIENT_NO, HSP_HISTORY_NO and CH_NO
''' and carries 132 assessment items plus LASTUPDUSER_CD and LASTUPD_DT. So every full-row statement
''' here lists 137 columns (3 + 132 + 2). The SQL text spells each name out literally instead of
''' joining these constants into it. A rename must therefore be made in the itm constant, the prm
''' constant, the SELECT list, every WHERE clause and both halves of the INSERT, or the names drift
''' apart. Because these are Const members, their values are copied into each assembly that reads
''' them when that assembly is compiled. After changing a value, rebuild every project that uses
''' this class. The only write statements here are DELETE and INSERT; there is no UPDATE statement.
''' </summary>
Public Class sqlLORRIRIA_ASST1

#Region "定数定義"

    '==============
    'パラメータ定数
    '==============
    Public Const prmPATIENT_NO As String = "@PATIENT_NO"                'PATIENT_NO
    Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"        'HSP_HISTORY_NO
    Public Const prmCH_NO As String = "@CH_NO"                          'CH_NO
    ''' <summary>
    ''' The item parameters appear in one place only, the VALUES list of sqlInsAsst1_OneRec; no
    ''' SELECT or DELETE here filters on an assessment item. Every item parameter must still be on
    ''' the command before that INSERT runs. Its text names each placeholder, and a placeholder with
    ''' no matching parameter makes the whole statement fail rather than store NULL in that column.
    ''' </summary>
    Public Const prmASST_ITM001 As String = "@ASST_ITM001"              'ASST_ITM001
    ''' <summary>
    ''' ADO.NET represents a database NULL as DBNull.Value, not Nothing. An item that should be
    ''' stored as NULL needs DBNull.Value as its parameter value.
    ''' </summary>
    Public Const prmASST_ITM002 As String = "@ASST_ITM002"              'ASST_ITM002
    Public Const prmASST_ITM003 As String = "@ASST_ITM003"              'ASST_ITM003
    Public Const prmASST_ITM004 As String = "@ASST_ITM004"              'ASST_ITM004
    ''' <summary>
    ''' These constants carry only names. The data type, size and precision that each parameter is
    ''' sent with are set wherever the parameter object is created. Two callers can bind the same
    ''' name with different types, and both reach the same column.
    ''' </summary>
    Public Const prmASST_ITM005 As String = "@ASST_ITM005"              'ASST_ITM005
    Public Const prmASST_ITM006 As String = "@ASST_ITM006"              'ASST_ITM006
    Public Const prmASST_ITM007 As String = "@ASST_ITM007"              'ASST_ITM007
    Public Const prmASST_ITM008 As String = "@ASST_ITM008"              'ASST_ITM008
    Public Const prmASST_ITM009 As String = "@ASST_ITM009"              'ASST_ITM009
    Public Const prmASST_ITM010 As String = "@ASST_ITM010"              'ASST_ITM010
    Public Const prmASST_ITM011 As String = "@ASST_ITM011"              'ASST_ITM011
    Public Const prmASST_ITM012 As String = "@ASST_ITM012"              'ASST_ITM012
    Public Const prmASST_ITM013 As String = "@ASST_ITM013"              'ASST_ITM013
    Public Const prmASST_ITM014 As String = "@ASST_ITM014"              'ASST_ITM014
    Public Const prmASST_ITM015 As String = "@ASST_ITM015"              'ASST_ITM015
    Public Const prmASST_ITM016 As String = "@ASST_ITM016"              'ASST_ITM016
    Public Const prmASST_ITM017 As String = "@ASST_ITM017"              'ASST_ITM017
    Public Const prmASST_ITM018 As String = "@ASST_ITM018"              'ASST_ITM018
    Public Const prmASST_ITM019 As String = "@ASST_ITM019"              'ASST_ITM019
    ''' <summary>
    ''' Each value is a Const, so it can be used anywhere Visual Basic needs a compile-time
    ''' constant. Examples are a Case label in a Select Case over parameter names, or part of
    ''' another Const expression, the way the SQL constants below join sqlSelect_Asst1 with their
    ''' WHERE text.
    ''' </summary>
    Public Const prmASST_ITM020 As String = "@ASST_ITM020"              'ASST_ITM020
    Public Const prmASST_ITM021 As String = "@ASST_ITM021"              'ASST_ITM021
    Public Const prmASST_ITM022 As String = "@ASST_ITM022"              'ASST_ITM022
    Public Const prmASST_ITM023 As String = "@ASST_ITM023"              'ASST_ITM023
    Public Const prmASST_ITM024 As String = "@ASST_ITM024"              'ASST_ITM024
    Public Const prmASST_ITM025 As String = "@ASST_ITM025"              'ASST_ITM025
    Public Const prmASST_ITM026 As String = "@ASST_ITM026"              'ASST_ITM026
    Public Const prmASST_ITM027 As String = "@ASST_ITM027"              'ASST_ITM027
    Public Const prmASST_ITM028 As String = "@ASST_ITM028"              'ASST_ITM028
    Public Const prmASST_ITM029 As String = "@ASST_ITM029"              'ASST_ITM029
    ''' <summary>
    ''' Each placeholder occurs exactly once in the INSERT, so one parameter per name is enough.
    ''' When one command object runs sqlInsAsst1_OneRec for several rows, the parameters can be
    ''' created once and only their values replaced for each row.
    ''' </summary>
    Public Const prmASST_ITM030 As String = "@ASST_ITM030"              'ASST_ITM030
    Public Const prmASST_ITM031 As String = "@ASST_ITM031"              'ASST_ITM031
    Public Const prmASST_ITM032 As String = "@ASST_ITM032"              'ASST_ITM032
    Public Const prmASST_ITM033 As String = "@ASST_ITM033"              'ASST_ITM033
    Public Const prmASST_ITM034 As String = "@ASST_ITM034"              'ASST_ITM034
    Public Const prmASST_ITM035 As String = "@ASST_ITM035"              'ASST_ITM035
    Public Const prmASST_ITM036 As String = "@ASST_ITM036"              'ASST_ITM036
    Public Const prmASST_ITM037 As String = "@ASST_ITM037"              'ASST_ITM037
    Public Const prmASST_ITM038 As String = "@ASST_ITM038"              'ASST_ITM038
    Public Const prmASST_ITM039 As String = "@ASST_ITM039"              'ASST_ITM039
    Public Const prmASST_ITM040 As String = "@ASST_ITM040"              'ASST_ITM040
    Public Const prmASST_ITM041 As String = "@ASST_ITM041"              'ASST_ITM041
    Public Const prmASST_ITM042 As String = "@ASST_ITM042"              'ASST_ITM042
    Public Const prmASST_ITM043 As String = "@ASST_ITM043"              'ASST_ITM043
    Public Const prmASST_ITM044 As String = "@ASST_ITM044"              'ASST_ITM044
    Public Const prmASST_ITM045 As String = "@ASST_ITM045"              'ASST_ITM045
    Public Const prmASST_ITM046 As String = "@ASST_ITM046"              'ASST_ITM046
    Public Const prmASST_ITM047 As String = "@ASST_ITM047"              'ASST_ITM047
    Public Const prmASST_ITM048 As String = "@ASST_ITM048"              'ASST_ITM048
    Public Const prmASST_ITM049 As String = "@ASST_ITM049"              'ASST_ITM049
    Public Const prmASST_ITM050 As String = "@ASST_ITM050"              'ASST_ITM050
    Public Const prmASST_ITM051 As String = "@ASST_ITM051"              'ASST_ITM051
    Public Const prmASST_ITM052 As String = "@ASST_ITM052"              'ASST_ITM052
    Public Const prmASST_ITM053 As String = "@ASST_ITM053"              'ASST_ITM053
    Public Const prmASST_ITM054 As String = "@ASST_ITM054"              'ASST_ITM054
    Public Const prmASST_ITM055 As String = "@ASST_ITM055"              'ASST_ITM055
    Public Const prmASST_ITM056 As String = "@ASST_ITM056"              'ASST_ITM056
    Public Const prmASST_ITM057 As String = "@ASST_ITM057"              'ASST_ITM057
    Public Const prmASST_ITM058 As String = "@ASST_ITM058"              'ASST_ITM058
    Public Const prmASST_ITM059 As String = "@ASST_ITM059"              'ASST_ITM059
    ''' <summary>
    ''' Nothing in the INSERT trims, defaults or checks item values. Each listed column receives
    ''' exactly the value bound to its placeholder, as converted by the database to the column's
    ''' type.
    ''' </summary>
    Public Const prmASST_ITM060 As String = "@ASST_ITM060"              'ASST_ITM060
    Public Const prmASST_ITM061 As String = "@ASST_ITM061"              'ASST_ITM061
    Public Const prmASST_ITM062 As String = "@ASST_ITM062"              'ASST_ITM062
    Public Const prmASST_ITM063 As String = "@ASST_ITM063"              'ASST_ITM063
    Public Const prmASST_ITM064 As String = "@ASST_ITM064"              'ASST_ITM064
    Public Const prmASST_ITM065 As String = "@ASST_ITM065"              'ASST_ITM065
    Public Const prmASST_ITM066 As String = "@ASST_ITM066"              'ASST_ITM066
    Public Const prmASST_ITM067 As String = "@ASST_ITM067"              'ASST_ITM067
    Public Const prmASST_ITM068 As String = "@ASST_ITM068"              'ASST_ITM068
    Public Const prmASST_ITM069 As String = "@ASST_ITM069"              'ASST_ITM069
    ''' <summary>
    ''' These statements offer no way to change one column in place. To replace a stored assessment,
    ''' run sqlDelAsst1_OneRec and then sqlInsAsst1_OneRec with the same three key values, binding
    ''' every item again. An item that is not re-bound is not carried over from the old row. Running
    ''' both statements in one transaction keeps the row from being lost when the DELETE succeeds
    ''' but the INSERT fails.
    ''' </summary>
    Public Const prmASST_ITM070 As String = "@ASST_ITM070"              'ASST_ITM070
    Public Const prmASST_ITM071 As String = "@ASST_ITM071"              'ASST_ITM071
    Public Const prmASST_ITM072 As String = "@ASST_ITM072"              'ASST_ITM072
    Public Const prmASST_ITM073 As String = "@ASST_ITM073"              'ASST_ITM073
    Public Const prmASST_ITM074 As String = "@ASST_ITM074"              'ASST_ITM074
    Public Const prmASST_ITM075 As String = "@ASST_ITM075"              'ASST_ITM075
    Public Const prmASST_ITM076 As String = "@ASST_ITM076"              'ASST_ITM076
    Public Const prmASST_ITM077 As String = "@ASST_ITM077"              'ASST_ITM077
    Public Const prmASST_ITM078 As String = "@ASST_ITM078"              'ASST_ITM078
    Public Const prmASST_ITM079 As String = "@ASST_ITM079"              'ASST_ITM079
    ''' <summary>
    ''' Only columns named in the INSERT's column list receive bound values. If the table gains a
    ''' column absent from that list, the INSERT still runs and the new column gets its default or
    ''' NULL, but neither SELECT returns it.
    ''' </summary>
    Public Const prmASST_ITM080 As String = "@ASST_ITM080"              'ASST_ITM080
    Public Const prmASST_ITM081 As String = "@ASST_ITM081"              'ASST_ITM081
    Public Const prmASST_ITM082 As String = "@ASST_ITM082"              'ASST_ITM082
    Public Const prmASST_ITM083 As String = "@ASST_ITM083"              'ASST_ITM083
    Public Const prmASST_ITM084 As String = "@ASST_ITM084"              'ASST_ITM084
    Public Const prmASST_ITM085 As String = "@ASST_ITM085"              'ASST_ITM085
    Public Const prmASST_ITM086 As String = "@ASST_ITM086"              'ASST_ITM086
    Public Const prmASST_ITM087 As String = "@ASST_ITM087"              'ASST_ITM087
    Public Const prmASST_ITM088 As String = "@ASST_ITM088"              'ASST_ITM088
    Public Const prmASST_ITM089 As String = "@ASST_ITM089"              'ASST_ITM089
    Public Const prmASST_ITM090 As String = "@ASST_ITM090"              'ASST_ITM090
    Public Const prmASST_ITM091 As String = "@ASST_ITM091"              'ASST_ITM091
    Public Const prmASST_ITM092 As String = "@ASST_ITM092"              'ASST_ITM092
    Public Const prmASST_ITM093 As String = "@ASST_ITM093"              'ASST_ITM093
    Public Const prmASST_ITM094 As String = "@ASST_ITM094"              'ASST_ITM094
    Public Const prmASST_ITM095 As String = "@ASST_ITM095"              'ASST_ITM095
    Public Const prmASST_ITM096 As String = "@ASST_ITM096"              'ASST_ITM096
    Public Const prmASST_ITM097 As String = "@ASST_ITM097"              'ASST_ITM097
    Public Const prmASST_ITM098 As String = "@ASST_ITM098"              'ASST_ITM098
    Public Const prmASST_ITM099 As String = "@ASST_ITM099"              'ASST_ITM099
    Public Const prmASST_ITM100 As String = "@ASST_ITM100"              'ASST_ITM100
    Public Const prmASST_ITM101 As String = "@ASST_ITM101"              'ASST_ITM101
    Public Const prmASST_ITM102 As String = "@ASST_ITM102"              'ASST_ITM102
    Public Const prmASST_ITM103 As String = "@ASST_ITM103"              'ASST_ITM103
    Public Const prmASST_ITM104 As String = "@ASST_ITM104"              'ASST_ITM104
    Public Const prmASST_ITM105 As String = "@ASST_ITM105"              'ASST_ITM105
    Public Const prmASST_ITM106 As String = "@ASST_ITM106"              'ASST_ITM106
    Public Const prmASST_ITM107 As String = "@ASST_ITM107"              'ASST_ITM107
    Public Const prmASST_ITM108 As String = "@ASST_ITM108"              'ASST_ITM108
    Public Const prmASST_ITM109 As String = "@ASST_ITM109"              'ASST_ITM109
    ''' <summary>
    ''' sqlSelAsst1_OneRec and sqlDelAsst1_OneRec use only the three key placeholders. Item
    ''' parameters left on a command that then runs one of them play no part in which rows match.
    ''' </summary>
    Public Const prmASST_ITM110 As String = "@ASST_ITM110"              'ASST_ITM110
    Public Const prmASST_ITM111 As String = "@ASST_ITM111"              'ASST_ITM111
    Public Const prmASST_ITM112 As String = "@ASST_ITM112"              'ASST_ITM112
    Public Const prmASST_ITM113 As String = "@ASST_ITM113"              'ASST_ITM113
    Public Const prmASST_ITM114 As String = "@ASST_ITM114"              'ASST_ITM114
    Public Const prmASST_ITM115 As String = "@ASST_ITM115"              'ASST_ITM115
    Public Const prmASST_ITM116 As String = "@ASST_ITM116"              'ASST_ITM116
    Public Const prmASST_ITM117 As String = "@ASST_ITM117"              'ASST_ITM117
    Public Const prmASST_ITM118 As String = "@ASST_ITM118"              'ASST_ITM118
    Public Const prmASST_ITM119 As String = "@ASST_ITM119"              'ASST_ITM119
    Public Const prmASST_ITM120 As String = "@ASST_ITM120"              'ASST_ITM120
    Public Const prmASST_ITM121 As String = "@ASST_ITM121"              'ASST_ITM121
    Public Const prmASST_ITM122 As String = "@ASST_ITM122"              'ASST_ITM122
    Public Const prmASST_ITM123 As String = "@ASST_ITM123"              'ASST_ITM123
    Public Const prmASST_ITM124 As String = "@ASST_ITM124"              'ASST_ITM124
    Public Const prmASST_ITM125 As String = "@ASST_ITM125"              'ASST_ITM125
    Public Const prmASST_ITM126 As String = "@ASST_ITM126"              'ASST_ITM126
    Public Const prmASST_ITM127 As String = "@ASST_ITM127"              'ASST_ITM127
    Public Const prmASST_ITM128 As String = "@ASST_ITM128"              'ASST_ITM128
    Public Const prmASST_ITM129 As String = "@ASST_ITM129"              'ASST_ITM129
    Public Const prmASST_ITM130 As String = "@ASST_ITM130"              'ASST_ITM130
    Public Const prmASST_ITM131 As String = "@ASST_ITM131"              'ASST_ITM131
    ''' <summary>
    ''' This is the highest item number and placeholder 135 of the VALUES list. A new item would be
    ''' declared after this line. In each SQL list it would go after ASST_ITM132 and before
    ''' LASTUPDUSER_CD, so the two audit columns stay last and positional pairing of columns and
    ''' values still holds.
    ''' </summary>
    Public Const prmASST_ITM132 As String = "@ASST_ITM132"              'ASST_ITM132
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"        'LASTUPDUSER_CD
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"                'LASTUPD_DT

    '============
    'BCSⅡ項目名
    '============
    Public Const itmPATIENT_NO As String = "PATIENT_NO"                 'PATIENT_NO
    ''' <summary>
    ''' HSP_HISTORY_NO is ordinal 1, counting from zero, in both SELECT results. Rows from
    ''' sqlSelAsst1_Hsp all share the bound PATIENT_NO and HSP_HISTORY_NO, so within one result only
    ''' CH_NO and the later columns tell rows apart.
    ''' </summary>
    Public Const itmHSP_HISTORY_NO As String = "HSP_HISTORY_NO"         'HSP_HISTORY_NO
    ''' <summary>
    ''' CH_NO is ordinal 2. sqlSelAsst1_Hsp returns rows in falling CH_NO order, so row 0 holds the
    ''' largest CH_NO. When the result is empty there is no row 0, and the row count must be checked
    ''' before reading it.
    ''' </summary>
    Public Const itmCH_NO As String = "CH_NO"                           'CH_NO
    ''' <summary>
    ''' The SELECT lists columns in the order declared here, so a zero-based ordinal can be worked
    ''' out. The key columns take 0 to 2, and ASST_ITMnnn sits at nnn + 2, which puts ASST_ITM001 at
    ''' ordinal 3.
    ''' </summary>
    Public Const itmASST_ITM001 As String = "ASST_ITM001"               'ASST_ITM001
    Public Const itmASST_ITM002 As String = "ASST_ITM002"               'ASST_ITM002
    ''' <summary>
    ''' A NULL column read from a DataRow or a data reader's indexer comes back as DBNull.Value. In
    ''' Visual Basic, CStr or DirectCast on that value throws InvalidCastException. An item that may
    ''' be NULL needs IsDBNull, or DataRow.IsNull, checked before it is converted.
    ''' </summary>
    Public Const itmASST_ITM003 As String = "ASST_ITM003"               'ASST_ITM003
    Public Const itmASST_ITM004 As String = "ASST_ITM004"               'ASST_ITM004
    Public Const itmASST_ITM005 As String = "ASST_ITM005"               'ASST_ITM005
    Public Const itmASST_ITM006 As String = "ASST_ITM006"               'ASST_ITM006
    ''' <summary>
    ''' ASST_ITM007 is ordinal 9 (7 + 2) in either SELECT result.
    ''' </summary>
    Public Const itmASST_ITM007 As String = "ASST_ITM007"               'ASST_ITM007
    Public Const itmASST_ITM008 As String = "ASST_ITM008"               'ASST_ITM008
    Public Const itmASST_ITM009 As String = "ASST_ITM009"               'ASST_ITM009
    Public Const itmASST_ITM010 As String = "ASST_ITM010"               'ASST_ITM010
    Public Const itmASST_ITM011 As String = "ASST_ITM011"               'ASST_ITM011
    Public Const itmASST_ITM012 As String = "ASST_ITM012"               'ASST_ITM012
    Public Const itmASST_ITM013 As String = "ASST_ITM013"               'ASST_ITM013
    Public Const itmASST_ITM014 As String = "ASST_ITM014"               'ASST_ITM014
    Public Const itmASST_ITM015 As String = "ASST_ITM015"               'ASST_ITM015
    Public Const itmASST_ITM016 As String = "ASST_ITM016"               'ASST_ITM016
    Public Const itmASST_ITM017 As String = "ASST_ITM017"               'ASST_ITM017
    Public Const itmASST_ITM018 As String = "ASST_ITM018"               'ASST_ITM018
    Public Const itmASST_ITM019 As String = "ASST_ITM019"               'ASST_ITM019
    Public Const itmASST_ITM020 As String = "ASST_ITM020"               'ASST_ITM020
    Public Const itmASST_ITM021 As String = "ASST_ITM021"               'ASST_ITM021
    Public Const itmASST_ITM022 As String = "ASST_ITM022"               'ASST_ITM022
    Public Const itmASST_ITM023 As String = "ASST_ITM023"               'ASST_ITM023
    Public Const itmASST_ITM024 As String = "ASST_ITM024"               'ASST_ITM024
    Public Const itmASST_ITM025 As String = "ASST_ITM025"               'ASST_ITM025
    Public Const itmASST_ITM026 As String = "ASST_ITM026"               'ASST_ITM026
    ''' <summary>
    ''' A DataRow resolves a column name on every access. A loop over many rows and all items can
    ''' resolve each DataColumn, or each reader ordinal through GetOrdinal, once and reuse it.
    ''' </summary>
    Public Const itmASST_ITM027 As String = "ASST_ITM027"               'ASST_ITM027
    Public Const itmASST_ITM028 As String = "ASST_ITM028"               'ASST_ITM028
    Public Const itmASST_ITM029 As String = "ASST_ITM029"               'ASST_ITM029
    Public Const itmASST_ITM030 As String = "ASST_ITM030"               'ASST_ITM030
    Public Const itmASST_ITM031 As String = "ASST_ITM031"               'ASST_ITM031
    Public Const itmASST_ITM032 As String = "ASST_ITM032"               'ASST_ITM032
    Public Const itmASST_ITM033 As String = "ASST_ITM033"               'ASST_ITM033
    Public Const itmASST_ITM034 As String = "ASST_ITM034"               'ASST_ITM034
    Public Const itmASST_ITM035 As String = "ASST_ITM035"               'ASST_ITM035
    Public Const itmASST_ITM036 As String = "ASST_ITM036"               'ASST_ITM036
    ''' <summary>
    ''' ASST_ITM037 is ordinal 39 (37 + 2).
    ''' </summary>
    Public Const itmASST_ITM037 As String = "ASST_ITM037"               'ASST_ITM037
    Public Const itmASST_ITM038 As String = "ASST_ITM038"               'ASST_ITM038
    Public Const itmASST_ITM039 As String = "ASST_ITM039"               'ASST_ITM039
    Public Const itmASST_ITM040 As String = "ASST_ITM040"               'ASST_ITM040
    Public Const itmASST_ITM041 As String = "ASST_ITM041"               'ASST_ITM041
    Public Const itmASST_ITM042 As String = "ASST_ITM042"               'ASST_ITM042
    Public Const itmASST_ITM043 As String = "ASST_ITM043"               'ASST_ITM043
    Public Const itmASST_ITM044 As String = "ASST_ITM044"               'ASST_ITM044
    Public Const itmASST_ITM045 As String = "ASST_ITM045"               'ASST_ITM045
    Public Const itmASST_ITM046 As String = "ASST_ITM046"               'ASST_ITM046
    ''' <summary>
    ''' A loop over the items can build each name as "ASST_ITM" &amp; n.ToString("000") for n from 1
    ''' to 132. With n = 47 that gives "ASST_ITM047", the same string as this constant, and n = 132
    ''' gives the last item's name.
    ''' </summary>
    Public Const itmASST_ITM047 As String = "ASST_ITM047"               'ASST_ITM047
    Public Const itmASST_ITM048 As String = "ASST_ITM048"               'ASST_ITM048
    Public Const itmASST_ITM049 As String = "ASST_ITM049"               'ASST_ITM049
    Public Const itmASST_ITM050 As String = "ASST_ITM050"               'ASST_ITM050
    Public Const itmASST_ITM051 As String = "ASST_ITM051"               'ASST_ITM051
    Public Const itmASST_ITM052 As String = "ASST_ITM052"               'ASST_ITM052
    Public Const itmASST_ITM053 As String = "ASST_ITM053"               'ASST_ITM053
    Public Const itmASST_ITM054 As String = "ASST_ITM054"               'ASST_ITM054
    Public Const itmASST_ITM055 As String = "ASST_ITM055"               'ASST_ITM055
    Public Const itmASST_ITM056 As String = "ASST_ITM056"               'ASST_ITM056
    ''' <summary>
    ''' ASST_ITM057 is ordinal 59. Reading by ordinal skips the name lookup but depends on the
    ''' SELECT list keeping this exact column order.
    ''' </summary>
    Public Const itmASST_ITM057 As String = "ASST_ITM057"               'ASST_ITM057
    Public Const itmASST_ITM058 As String = "ASST_ITM058"               'ASST_ITM058
    Public Const itmASST_ITM059 As String = "ASST_ITM059"               'ASST_ITM059
    Public Const itmASST_ITM060 As String = "ASST_ITM060"               'ASST_ITM060
    Public Const itmASST_ITM061 As String = "ASST_ITM061"               'ASST_ITM061
    Public Const itmASST_ITM062 As String = "ASST_ITM062"               'ASST_ITM062
    Public Const itmASST_ITM063 As String = "ASST_ITM063"               'ASST_ITM063
    Public Const itmASST_ITM064 As String = "ASST_ITM064"               'ASST_ITM064
    Public Const itmASST_ITM065 As String = "ASST_ITM065"               'ASST_ITM065
    Public Const itmASST_ITM066 As String = "ASST_ITM066"               'ASST_ITM066
    ''' <summary>
    ''' With all three keys bound, sqlSelAsst1_OneRec returns no rows when that key combination is
    ''' absent. It returns at most one row only if the table keeps that combination unique, and
    ''' nothing in this class enforces that.
    ''' </summary>
    Public Const itmASST_ITM067 As String = "ASST_ITM067"               'ASST_ITM067
    Public Const itmASST_ITM068 As String = "ASST_ITM068"               'ASST_ITM068
    Public Const itmASST_ITM069 As String = "ASST_ITM069"               'ASST_ITM069
    Public Const itmASST_ITM070 As String = "ASST_ITM070"               'ASST_ITM070
    Public Const itmASST_ITM071 As String = "ASST_ITM071"               'ASST_ITM071
    Public Const itmASST_ITM072 As String = "ASST_ITM072"               'ASST_ITM072
    Public Const itmASST_ITM073 As String = "ASST_ITM073"               'ASST_ITM073
    Public Const itmASST_ITM074 As String = "ASST_ITM074"               'ASST_ITM074
    Public Const itmASST_ITM075 As String = "ASST_ITM075"               'ASST_ITM075
    Public Const itmASST_ITM076 As String = "ASST_ITM076"               'ASST_ITM076
    ''' <summary>
    ''' Both SELECTs list every item, so each returned row carries all assessment columns even when
    ''' the caller needs only one item such as ASST_ITM077.
    ''' </summary>
    Public Const itmASST_ITM077 As String = "ASST_ITM077"               'ASST_ITM077
    Public Const itmASST_ITM078 As String = "ASST_ITM078"               'ASST_ITM078
    Public Const itmASST_ITM079 As String = "ASST_ITM079"               'ASST_ITM079
    Public Const itmASST_ITM080 As String = "ASST_ITM080"               'ASST_ITM080
    Public Const itmASST_ITM081 As String = "ASST_ITM081"               'ASST_ITM081
    Public Const itmASST_ITM082 As String = "ASST_ITM082"               'ASST_ITM082
    Public Const itmASST_ITM083 As String = "ASST_ITM083"               'ASST_ITM083
    Public Const itmASST_ITM084 As String = "ASST_ITM084"               'ASST_ITM084
    Public Const itmASST_ITM085 As String = "ASST_ITM085"               'ASST_ITM085
    Public Const itmASST_ITM086 As String = "ASST_ITM086"               'ASST_ITM086
    ''' <summary>
    ''' If the table enforces uniqueness on the three key columns, running sqlInsAsst1_OneRec for a
    ''' key that already exists fails instead of overwriting the row. The old row has to be removed
    ''' with sqlDelAsst1_OneRec first.
    ''' </summary>
    Public Const itmASST_ITM087 As String = "ASST_ITM087"               'ASST_ITM087
    Public Const itmASST_ITM088 As String = "ASST_ITM088"               'ASST_ITM088
    Public Const itmASST_ITM089 As String = "ASST_ITM089"               'ASST_ITM089
    Public Const itmASST_ITM090 As String = "ASST_ITM090"               'ASST_ITM090
    Public Const itmASST_ITM091 As String = "ASST_ITM091"               'ASST_ITM091
    Public Const itmASST_ITM092 As String = "ASST_ITM092"               'ASST_ITM092
    Public Const itmASST_ITM093 As String = "ASST_ITM093"               'ASST_ITM093
    Public Const itmASST_ITM094 As String = "ASST_ITM094"               'ASST_ITM094
    Public Const itmASST_ITM095 As String = "ASST_ITM095"               'ASST_ITM095
    Public Const itmASST_ITM096 As String = "ASST_ITM096"               'ASST_ITM096
    Public Const itmASST_ITM097 As String = "ASST_ITM097"               'ASST_ITM097
    Public Const itmASST_ITM098 As String = "ASST_ITM098"               'ASST_ITM098
    Public Const itmASST_ITM099 As String = "ASST_ITM099"               'ASST_ITM099
    ''' <summary>
    ''' ASST_ITM100 is ordinal 102 (100 + 2) and placeholder 103 in the INSERT (100 + 3). The same
    ''' arithmetic holds for every item from 001 to 132.
    ''' </summary>
    Public Const itmASST_ITM100 As String = "ASST_ITM100"               'ASST_ITM100
    Public Const itmASST_ITM101 As String = "ASST_ITM101"               'ASST_ITM101
    Public Const itmASST_ITM102 As String = "ASST_ITM102"               'ASST_ITM102
    Public Const itmASST_ITM103 As String = "ASST_ITM103"               'ASST_ITM103
    Public Const itmASST_ITM104 As String = "ASST_ITM104"               'ASST_ITM104
    Public Const itmASST_ITM105 As String = "ASST_ITM105"               'ASST_ITM105
    Public Const itmASST_ITM106 As String = "ASST_ITM106"               'ASST_ITM106
    Public Const itmASST_ITM107 As String = "ASST_ITM107"               'ASST_ITM107
    Public Const itmASST_ITM108 As String = "ASST_ITM108"               'ASST_ITM108
    Public Const itmASST_ITM109 As String = "ASST_ITM109"               'ASST_ITM109
    Public Const itmASST_ITM110 As String = "ASST_ITM110"               'ASST_ITM110
    Public Const itmASST_ITM111 As String = "ASST_ITM111"               'ASST_ITM111
    Public Const itmASST_ITM112 As String = "ASST_ITM112"               'ASST_ITM112
    Public Const itmASST_ITM113 As String = "ASST_ITM113"               'ASST_ITM113
    Public Const itmASST_ITM114 As String = "ASST_ITM114"               'ASST_ITM114
    Public Const itmASST_ITM115 As String = "ASST_ITM115"               'ASST_ITM115
    Public Const itmASST_ITM116 As String = "ASST_ITM116"               'ASST_ITM116
    Public Const itmASST_ITM117 As String = "ASST_ITM117"               'ASST_ITM117
    Public Const itmASST_ITM118 As String = "ASST_ITM118"               'ASST_ITM118
    Public Const itmASST_ITM119 As String = "ASST_ITM119"               'ASST_ITM119
    Public Const itmASST_ITM120 As String = "ASST_ITM120"               'ASST_ITM120
    Public Const itmASST_ITM121 As String = "ASST_ITM121"               'ASST_ITM121
    ''' <summary>
    ''' ASST_ITM122 is ordinal 124 in either SELECT result.
    ''' </summary>
    Public Const itmASST_ITM122 As String = "ASST_ITM122"               'ASST_ITM122
    Public Const itmASST_ITM123 As String = "ASST_ITM123"               'ASST_ITM123
    Public Const itmASST_ITM124 As String = "ASST_ITM124"               'ASST_ITM124
    Public Const itmASST_ITM125 As String = "ASST_ITM125"               'ASST_ITM125
    Public Const itmASST_ITM126 As String = "ASST_ITM126"               'ASST_ITM126
    Public Const itmASST_ITM127 As String = "ASST_ITM127"               'ASST_ITM127
    Public Const itmASST_ITM128 As String = "ASST_ITM128"               'ASST_ITM128
    Public Const itmASST_ITM129 As String = "ASST_ITM129"               'ASST_ITM129
    Public Const itmASST_ITM130 As String = "ASST_ITM130"               'ASST_ITM130
    Public Const itmASST_ITM131 As String = "ASST_ITM131"               'ASST_ITM131
    ''' <summary>
    ''' ASST_ITM132 is ordinal 134, the last assessment column before the two audit columns.
    ''' </summary>
    Public Const itmASST_ITM132 As String = "ASST_ITM132"               'ASST_ITM132
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"         'LASTUPDUSER_CD
    ''' <summary>
    ''' LASTUPD_DT is ordinal 136, the final column. A data reader over either SELECT reports a
    ''' FieldCount of 137, so valid ordinals run from 0 to 136.
    ''' </summary>
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"                 'LASTUPD_DT
#End Region

#Region "SQL文字列定義"

    ''' <summary>
    ''' LORRIRIA_ASST1データ取得用SQL文（ベース)
    ''' </summary>
    Private Const sqlSelect_Asst1 = "SELECT " &
                                          "PATIENT_NO" &                   'PATIENT_NO
                                          ", HSP_HISTORY_NO" &             'HSP_HISTORY_NO
                                          ", CH_NO" &                      'CH_NO
                                          ", ASST_ITM001" &                'ASST_ITM001
                                          ", ASST_ITM002" &                'ASST_ITM002
                                          ", ASST_ITM003" &                'ASST_ITM003
                                          ", ASST_ITM004" &                'ASST_ITM004
                                          ", ASST_ITM005" &                'ASST_ITM005
                                          ", ASST_ITM006" &                'ASST_ITM006
                                          ", ASST_ITM007" &                'ASST_ITM007
                                          ", ASST_ITM008" &                'ASST_ITM008
                                          ", ASST_ITM009" &                'ASST_ITM009
                                          ", ASST_ITM010" &                'ASST_ITM010
                                          ", ASST_ITM011" &                'ASST_ITM011
                                          ", ASST_ITM012" &                'ASST_ITM012
                                          ", ASST_ITM013" &                'ASST_ITM013
                                          ", ASST_ITM014" &                'ASST_ITM014
                                          ", ASST_ITM015" &                'ASST_ITM015
                                          ", ASST_ITM016" &                'ASST_ITM016
                                          ", ASST_ITM017" &                'ASST_ITM017
                                          ", ASST_ITM018" &                'ASST_ITM018
                                          ", ASST_ITM019" &                'ASST_ITM019
                                          ", ASST_ITM020" &                'ASST_ITM020
                                          ", ASST_ITM021" &                'ASST_ITM021
                                          ", ASST_ITM022" &                'ASST_ITM022
                                          ", ASST_ITM023" &                'ASST_ITM023
                                          ", ASST_ITM024" &                'ASST_ITM024
                                          ", ASST_ITM025" &                'ASST_ITM025
                                          ", ASST_ITM026" &                'ASST_ITM026
                                          ", ASST_ITM027" &                'ASST_ITM027
                                          ", ASST_ITM028" &                'ASST_ITM028
                                          ", ASST_ITM029" &                'ASST_ITM029
                                          ", ASST_ITM030" &                'ASST_ITM030
                                          ", ASST_ITM031" &                'ASST_ITM031
                                          ", ASST_ITM032" &                'ASST_ITM032
                                          ", ASST_ITM033" &                'ASST_ITM033
                                          ", ASST_ITM034" &                'ASST_ITM034
                                          ", ASST_ITM035" &                'ASST_ITM035
                                          ", ASST_ITM036" &                'ASST_ITM036
                                          ", ASST_ITM037" &                'ASST_ITM037
                                          ", ASST_ITM038" &                'ASST_ITM038
                                          ", ASST_ITM039" &                'ASST_ITM039
                                          ", ASST_ITM040" &                'ASST_ITM040
                                          ", ASST_ITM041" &                'ASST_ITM041
                                          ", ASST_ITM042" &                'ASST_ITM042
                                          ", ASST_ITM043" &                'ASST_ITM043
                                          ", ASST_ITM044" &                'ASST_ITM044
                                          ", ASST_ITM045" &                'ASST_ITM045
                                          ", ASST_ITM046" &                'ASST_ITM046
                                          ", ASST_ITM047" &                'ASST_ITM047
                                          ", ASST_ITM048" &                'ASST_ITM048
                                          ", ASST_ITM049" &                'ASST_ITM049
                                          ", ASST_ITM050" &                'ASST_ITM050
                                          ", ASST_ITM051" &                'ASST_ITM051
                                          ", ASST_ITM052" &                'ASST_ITM052
                                          ", ASST_ITM053" &                'ASST_ITM053
                                          ", ASST_ITM054" &                'ASST_ITM054
                                          ", ASST_ITM055" &                'ASST_ITM055
                                          ", ASST_ITM056" &                'ASST_ITM056
                                          ", ASST_ITM057" &                'ASST_ITM057
                                          ", ASST_ITM058" &                'ASST_ITM058
                                          ", ASST_ITM059" &                'ASST_ITM059
                                          ", ASST_ITM060" &                'ASST_ITM060
                                          ", ASST_ITM061" &                'ASST_ITM061
                                          ", ASST_ITM062" &                'ASST_ITM062
                                          ", ASST_ITM063" &                'ASST_ITM063
                                          ", ASST_ITM064" &                'ASST_ITM064
                                          ", ASST_ITM065" &                'ASST_ITM065
                                          ", ASST_ITM066" &                'ASST_ITM066
                                          ", ASST_ITM067" &                'ASST_ITM067
                                          ", ASST_ITM068" &                'ASST_ITM068
                                          ", ASST_ITM069" &                'ASST_ITM069
                                          ", ASST_ITM070" &                'ASST_ITM070
                                          ", ASST_ITM071" &                'ASST_ITM071
                                          ", ASST_ITM072" &                'ASST_ITM072
                                          ", ASST_ITM073" &                'ASST_ITM073
                                          ", ASST_ITM074" &                'ASST_ITM074
                                          ", ASST_ITM075" &                'ASST_ITM075
                                          ", ASST_ITM076" &                'ASST_ITM076
                                          ", ASST_ITM077" &                'ASST_ITM077
                                          ", ASST_ITM078" &                'ASST_ITM078
                                          ", ASST_ITM079" &                'ASST_ITM079
                                          ", ASST_ITM080" &                'ASST_ITM080
                                          ", ASST_ITM081" &                'ASST_ITM081
                                          ", ASST_ITM082" &                'ASST_ITM082
                                          ", ASST_ITM083" &                'ASST_ITM083
                                          ", ASST_ITM084" &                'ASST_ITM084
                                          ", ASST_ITM085" &                'ASST_ITM085
                                          ", ASST_ITM086" &                'ASST_ITM086
                                          ", ASST_ITM087" &                'ASST_ITM087
                                          ", ASST_ITM088" &                'ASST_ITM088
                                          ", ASST_ITM089" &                'ASST_ITM089
                                          ", ASST_ITM090" &                'ASST_ITM090
                                          ", ASST_ITM091" &                'ASST_ITM091
                                          ", ASST_ITM092" &                'ASST_ITM092
                                          ", ASST_ITM093" &                'ASST_ITM093
                                          ", ASST_ITM094" &                'ASST_ITM094
                                          ", ASST_ITM095" &                'ASST_ITM095
                                          ", ASST_ITM096" &                'ASST_ITM096
                                          ", ASST_ITM097" &                'ASST_ITM097
                                          ", ASST_ITM098" &                'ASST_ITM098
                                          ", ASST_ITM099" &                'ASST_ITM099
                                          ", ASST_ITM100" &                'ASST_ITM100
                                          ", ASST_ITM101" &                'ASST_ITM101
                                          ", ASST_ITM102" &                'ASST_ITM102
                                          ", ASST_ITM103" &                'ASST_ITM103
                                          ", ASST_ITM104" &                'ASST_ITM104
                                          ", ASST_ITM105" &                'ASST_ITM105
                                          ", ASST_ITM106" &                'ASST_ITM106
                                          ", ASST_ITM107" &                'ASST_ITM107
                                          ", ASST_ITM108" &                'ASST_ITM108
                                          ", ASST_ITM109" &                'ASST_ITM109
                                          ", ASST_ITM110" &                'ASST_ITM110
                                          ", ASST_ITM111" &                'ASST_ITM111
                                          ", ASST_ITM112" &                'ASST_ITM112
                                          ", ASST_ITM113" &                'ASST_ITM113
                                          ", ASST_ITM114" &                'ASST_ITM114
                                          ", ASST_ITM115" &                'ASST_ITM115
                                          ", ASST_ITM116" &                'ASST_ITM116
                                          ", ASST_ITM117" &                'ASST_ITM117
                                          ", ASST_ITM118" &                'ASST_ITM118
                                          ", ASST_ITM119" &                'ASST_ITM119
                                          ", ASST_ITM120" &                'ASST_ITM120
                                          ", ASST_ITM121" &                'ASST_ITM121
                                          ", ASST_ITM122" &                'ASST_ITM122
                                          ", ASST_ITM123" &                'ASST_ITM123
                                          ", ASST_ITM124" &                'ASST_ITM124
                                          ", ASST_ITM125" &                'ASST_ITM125
                                          ", ASST_ITM126" &                'ASST_ITM126
                                          ", ASST_ITM127" &                'ASST_ITM127
                                          ", ASST_ITM128" &                'ASST_ITM128
                                          ", ASST_ITM129" &                'ASST_ITM129
                                          ", ASST_ITM130" &                'ASST_ITM130
                                          ", ASST_ITM131" &                'ASST_ITM131
                                          ", ASST_ITM132" &                'ASST_ITM132
                                          ", LASTUPDUSER_CD" &             'LASTUPDUSER_CD
                                          ", LASTUPD_DT" &                 'LASTUPD_DT
                                  " FROM LORRIRIA_ASST1"

    ''' <summary>
    ''' LORRIRIA_ASST1データ取得SQL文(PATIENT_NO + HSP_HISTORY_NO)
    ''' </summary>
    Public Const sqlSelAsst1_Hsp As String = sqlSelect_Asst1 &
                                      " WHERE PATIENT_NO = @PATIENT_NO" &
                                      " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" &
                                      " ORDER BY CH_NO DESC"

    ''' <summary>
    ''' LORRIRIA_ASST1データ取得SQL文(PATIENT_NO + HSP_HISTORY_NO + CH_NO)
    ''' </summary>
    Public Const sqlSelAsst1_OneRec As String = sqlSelect_Asst1 &
                                      " WHERE PATIENT_NO = @PATIENT_NO" &
                                      " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" &
                                      " AND CH_NO = @CH_NO"

    ''' <summary>
    ''' LORRIRIA_ASST1データ削除SQL文（PATIENT_NO)
    ''' </summary>
    Public Const sqlDelAsst1_Patient As String = "DELETE FROM LORRIRIA_ASST1" &
                                                 " WHERE PATIENT_NO = @PATIENT_NO"

    ''' <summary>
    ''' LORRIRIA_ASST1データ削除SQL文（PATIENT_NO + HSP_HISTORY_NO)
    ''' </summary>
    Public Const sqlDelAsst1_Hsp As String = "DELETE FROM LORRIRIA_ASST1" &
                                             " WHERE PATIENT_NO = @PATIENT_NO" &
                                             " AND HSP_HISTORY_NO = @HSP_HISTORY_NO"

    ''' <summary>
    ''' LORRIRIA_ASST1データ削除SQL文（PATIENT_NO + HSP_HISTORY_NO + CH_NO)
    ''' </summary>
    Public Const sqlDelAsst1_OneRec As String = "DELETE FROM LORRIRIA_ASST1" &
                                                " WHERE PATIENT_NO = @PATIENT_NO" &
                                                " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" &
                                                " AND CH_NO = @CH_NO"

    ''' <summary>
    ''' LORRIRIA_ASST1データ更新SQL文（PATIENT_NO + HSP_HISTORY_NO + CH_NO)
    ''' </summary>
    Public Const sqlInsAsst1_OneRec As String = "INSERT INTO LORRIRIA_ASST1" &
                                                " ( " &
                                                    "PATIENT_NO, " &                'PATIENT_NO
                                                    "HSP_HISTORY_NO, " &            'HSP_HISTORY_NO
                                                    "CH_NO, " &                     'CH_NO
                                                    "ASST_ITM001, " &                'ASST_ITM001
                                                    "ASST_ITM002, " &                'ASST_ITM002
                                                    "ASST_ITM003, " &                'ASST_ITM003
                                                    "ASST_ITM004, " &                'ASST_ITM004
                                                    "ASST_ITM005, " &                'ASST_ITM005
                                                    "ASST_ITM006, " &                'ASST_ITM006
                                                    "ASST_ITM007, " &                'ASST_ITM007
                                                    "ASST_ITM008, " &                'ASST_ITM008
                                                    "ASST_ITM009, " &                'ASST_ITM009
                                                    "ASST_ITM010, " &                'ASST_ITM010
                                                    "ASST_ITM011, " &                'ASST_ITM011
                                                    "ASST_ITM012, " &                'ASST_ITM012
                                                    "ASST_ITM013, " &                'ASST_ITM013
                                                    "ASST_ITM014, " &                'ASST_ITM014
                                                    "ASST_ITM015, " &                'ASST_ITM015
                                                    "ASST_ITM016, " &                'ASST_ITM016
                                                    "ASST_ITM017, " &                'ASST_ITM017
                                                    "ASST_ITM018, " &                'ASST_ITM018
                                                    "ASST_ITM019, " &                'ASST_ITM019
                                                    "ASST_ITM020, " &                'ASST_ITM020
                                                    "ASST_ITM021, " &                'ASST_ITM021
                                                    "ASST_ITM022, " &                'ASST_ITM022
                                                    "ASST_ITM023, " &                'ASST_ITM023
                                                    "ASST_ITM024, " &                'ASST_ITM024
                                                    "ASST_ITM025, " &                'ASST_ITM025
                                                    "ASST_ITM026, " &                'ASST_ITM026
                                                    "ASST_ITM027, " &                'ASST_ITM027
                                                    "ASST_ITM028, " &                'ASST_ITM028
                                                    "ASST_ITM029, " &                'ASST_ITM029
                                                    "ASST_ITM030, " &                'ASST_ITM030
                                                    "ASST_ITM031, " &                'ASST_ITM031
                                                    "ASST_ITM032, " &                'ASST_ITM032
                                                    "ASST_ITM033, " &                'ASST_ITM033
                                                    "ASST_ITM034, " &                'ASST_ITM034
                                                    "ASST_ITM035, " &                'ASST_ITM035
                                                    "ASST_ITM036, " &                'ASST_ITM036
                                                    "ASST_ITM037, " &                'ASST_ITM037
                                                    "ASST_ITM038, " &                'ASST_ITM038
                                                    "ASST_ITM039, " &                'ASST_ITM039
                                                    "ASST_ITM040, " &                'ASST_ITM040
                                                    "ASST_ITM041, " &                'ASST_ITM041
                                                    "ASST_ITM042, " &                'ASST_ITM042
                                                    "ASST_ITM043, " &                'ASST_ITM043
                                                    "ASST_ITM044, " &                'ASST_ITM044
                                                    "ASST_ITM045, " &                'ASST_ITM045
                                                    "ASST_ITM046, " &                'ASST_ITM046
                                                    "ASST_ITM047, " &                'ASST_ITM047
                                                    "ASST_ITM048, " &                'ASST_ITM048
                                                    "ASST_ITM049, " &                'ASST_ITM049
                                                    "ASST_ITM050, " &                'ASST_ITM050
                                                    "ASST_ITM051, " &                'ASST_ITM051
                                                    "ASST_ITM052, " &                'ASST_ITM052
                                                    "ASST_ITM053, " &                'ASST_ITM053
                                                    "ASST_ITM054, " &                'ASST_ITM054
                                                    "ASST_ITM055, " &                'ASST_ITM055
                                                    "ASST_ITM056, " &                'ASST_ITM056
                                                    "ASST_ITM057, " &                'ASST_ITM057
                                                    "ASST_ITM058, " &                'ASST_ITM058
                                                    "ASST_ITM059, " &                'ASST_ITM059
                                                    "ASST_ITM060, " &                'ASST_ITM060
                                                    "ASST_ITM061, " &                'ASST_ITM061
                                                    "ASST_ITM062, " &                'ASST_ITM062
                                                    "ASST_ITM063, " &                'ASST_ITM063
                                                    "ASST_ITM064, " &                'ASST_ITM064
                                                    "ASST_ITM065, " &                'ASST_ITM065
                                                    "ASST_ITM066, " &                'ASST_ITM066
                                                    "ASST_ITM067, " &                'ASST_ITM067
                                                    "ASST_ITM068, " &                'ASST_ITM068
                                                    "ASST_ITM069, " &                'ASST_ITM069
                                                    "ASST_ITM070, " &                'ASST_ITM070
                                                    "ASST_ITM071, " &                'ASST_ITM071
                                                    "ASST_ITM072, " &                'ASST_ITM072
                                                    "ASST_ITM073, " &                'ASST_ITM073
                                                    "ASST_ITM074, " &                'ASST_ITM074
                                                    "ASST_ITM075, " &                'ASST_ITM075
                                                    "ASST_ITM076, " &                'ASST_ITM076
                                                    "ASST_ITM077, " &                'ASST_ITM077
                                                    "ASST_ITM078, " &                'ASST_ITM078
                                                    "ASST_ITM079, " &                'ASST_ITM079
                                                    "ASST_ITM080, " &                'ASST_ITM080
                                                    "ASST_ITM081, " &                'ASST_ITM081
                                                    "ASST_ITM082, " &                'ASST_ITM082
                                                    "ASST_ITM083, " &                'ASST_ITM083
                                                    "ASST_ITM084, " &                'ASST_ITM084
                                                    "ASST_ITM085, " &                'ASST_ITM085
                                                    "ASST_ITM086, " &                'ASST_ITM086
                                                    "ASST_ITM087, " &                'ASST_ITM087
                                                    "ASST_ITM088, " &                'ASST_ITM088
                                                    "ASST_ITM089, " &                'ASST_ITM089
                                                    "ASST_ITM090, " &                'ASST_ITM090
                                                    "ASST_ITM091, " &                'ASST_ITM091
                                                    "ASST_ITM092, " &                'ASST_ITM092
                                                    "ASST_ITM093, " &                'ASST_ITM093
                                                    "ASST_ITM094, " &                'ASST_ITM094
                                                    "ASST_ITM095, " &                'ASST_ITM095
                                                    "ASST_ITM096, " &                'ASST_ITM096
                                                    "ASST_ITM097, " &                'ASST_ITM097
                                                    "ASST_ITM098, " &                'ASST_ITM098
                                                    "ASST_ITM099, " &                'ASST_ITM099
                                                    "ASST_ITM100, " &                'ASST_ITM100
                                                    "ASST_ITM101, " &                'ASST_ITM101
                                                    "ASST_ITM102, " &                'ASST_ITM102
                                                    "ASST_ITM103, " &                'ASST_ITM103
                                                    "ASST_ITM104, " &                'ASST_ITM104
                                                    "ASST_ITM105, " &                'ASST_ITM105
                                                    "ASST_ITM106, " &                'ASST_ITM106
                                                    "ASST_ITM107, " &                'ASST_ITM107
                                                    "ASST_ITM108, " &                'ASST_ITM108
                                                    "ASST_ITM109, " &                'ASST_ITM109
                                                    "ASST_ITM110, " &                'ASST_ITM110
                                                    "ASST_ITM111, " &                'ASST_ITM111
                                                    "ASST_ITM112, " &                'ASST_ITM112
                                                    "ASST_ITM113, " &                'ASST_ITM113
                                                    "ASST_ITM114, " &                'ASST_ITM114
                                                    "ASST_ITM115, " &                'ASST_ITM115
                                                    "ASST_ITM116, " &                'ASST_ITM116
                                                    "ASST_ITM117, " &                'ASST_ITM117
                                                    "ASST_ITM118, " &                'ASST_ITM118
                                                    "ASST_ITM119, " &                'ASST_ITM119
                                                    "ASST_ITM120, " &                'ASST_ITM120
                                                    "ASST_ITM121, " &                'ASST_ITM121
                                                    "ASST_ITM122, " &                'ASST_ITM122
                                                    "ASST_ITM123, " &                'ASST_ITM123
                                                    "ASST_ITM124, " &                'ASST_ITM124
                                                    "ASST_ITM125, " &                'ASST_ITM125
                                                    "ASST_ITM126, " &                'ASST_ITM126
                                                    "ASST_ITM127, " &                'ASST_ITM127
                                                    "ASST_ITM128, " &                'ASST_ITM128
                                                    "ASST_ITM129, " &                'ASST_ITM129
                                                    "ASST_ITM130, " &                'ASST_ITM130
                                                    "ASST_ITM131, " &                'ASST_ITM131
                                                    "ASST_ITM132, " &                'ASST_ITM132
                                                    "LASTUPDUSER_CD, " &             'LASTUPDUSER_CD
                                                    "LASTUPD_DT" &                   'LASTUPD_DT
                                                ") " &
                                                "VALUES (" &
                                                        "@PATIENT_NO" &             'PATIENT_NO
                                                        ",@HSP_HISTORY_NO" &        'HSP_HISTORY_NO
                                                        ",@CH_NO" &                 'CH_NO
                                                        ",@ASST_ITM001" &                'ASST_ITM001
                                                        ",@ASST_ITM002" &                'ASST_ITM002
                                                        ",@ASST_ITM003" &                'ASST_ITM003
                                                        ",@ASST_ITM004" &                'ASST_ITM004
                                                        ",@ASST_ITM005" &                'ASST_ITM005
                                                        ",@ASST_ITM006" &                'ASST_ITM006
                                                        ",@ASST_ITM007" &                'ASST_ITM007
                                                        ",@ASST_ITM008" &                'ASST_ITM008
                                                        ",@ASST_ITM009" &                'ASST_ITM009
                                                        ",@ASST_ITM010" &                'ASST_ITM010
                                                        ",@ASST_ITM011" &                'ASST_ITM011
                                                        ",@ASST_ITM012" &                'ASST_ITM012
                                                        ",@ASST_ITM013" &                'ASST_ITM013
                                                        ",@ASST_ITM014" &                'ASST_ITM014
                                                        ",@ASST_ITM015" &                'ASST_ITM015
                                                        ",@ASST_ITM016" &                'ASST_ITM016
                                                        ",@ASST_ITM017" &                'ASST_ITM017
                                                        ",@ASST_ITM018" &                'ASST_ITM018
                                                        ",@ASST_ITM019" &                'ASST_ITM019
                                                        ",@ASST_ITM020" &                'ASST_ITM020
                                                        ",@ASST_ITM021" &                'ASST_ITM021
                                                        ",@ASST_ITM022" &                'ASST_ITM022
                                                        ",@ASST_ITM023" &                'ASST_ITM023
                                                        ",@ASST_ITM024" &                'ASST_ITM024
                                                        ",@ASST_ITM025" &                'ASST_ITM025
                                                        ",@ASST_ITM026" &                'ASST_ITM026
                                                        ",@ASST_ITM027" &                'ASST_ITM027
                                                        ",@ASST_ITM028" &                'ASST_ITM028
                                                        ",@ASST_ITM029" &                'ASST_ITM029
                                                        ",@ASST_ITM030" &                'ASST_ITM030
                                                        ",@ASST_ITM031" &                'ASST_ITM031
                                                        ",@ASST_ITM032" &                'ASST_ITM032
                                                        ",@ASST_ITM033" &                'ASST_ITM033
                                                        ",@ASST_ITM034" &                'ASST_ITM034
                                                        ",@ASST_ITM035" &                'ASST_ITM035
                                                        ",@ASST_ITM036" &                'ASST_ITM036
                                                        ",@ASST_ITM037" &                'ASST_ITM037
                                                        ",@ASST_ITM038" &                'ASST_ITM038
                                                        ",@ASST_ITM039" &                'ASST_ITM039
                                                        ",@ASST_ITM040" &                'ASST_ITM040
                                                        ",@ASST_ITM041" &                'ASST_ITM041
                                                        ",@ASST_ITM042" &                'ASST_ITM042
                                                        ",@ASST_ITM043" &                'ASST_ITM043
                                                        ",@ASST_ITM044" &                'ASST_ITM044
                                                        ",@ASST_ITM045" &                'ASST_ITM045
                                                        ",@ASST_ITM046" &                'ASST_ITM046
                                                        ",@ASST_ITM047" &                'ASST_ITM047
                                                        ",@ASST_ITM048" &                'ASST_ITM048
                                                        ",@ASST_ITM049" &                'ASST_ITM049
                                                        ",@ASST_ITM050" &                'ASST_ITM050
                                                        ",@ASST_ITM051" &                'ASST_ITM051
                                                        ",@ASST_ITM052" &                'ASST_ITM052
                                                        ",@ASST_ITM053" &                'ASST_ITM053
                                                        ",@ASST_ITM054" &                'ASST_ITM054
                                                        ",@ASST_ITM055" &                'ASST_ITM055
                                                        ",@ASST_ITM056" &                'ASST_ITM056
                                                        ",@ASST_ITM057" &                'ASST_ITM057
                                                        ",@ASST_ITM058" &                'ASST_ITM058
                                                        ",@ASST_ITM059" &                'ASST_ITM059
                                                        ",@ASST_ITM060" &                'ASST_ITM060
                                                        ",@ASST_ITM061" &                'ASST_ITM061
                                                        ",@ASST_ITM062" &                'ASST_ITM062
                                                        ",@ASST_ITM063" &                'ASST_ITM063
                                                        ",@ASST_ITM064" &                'ASST_ITM064
                                                        ",@ASST_ITM065" &                'ASST_ITM065
                                                        ",@ASST_ITM066" &                'ASST_ITM066
                                                        ",@ASST_ITM067" &                'ASST_ITM067
                                                        ",@ASST_ITM068" &                'ASST_ITM068
                                                        ",@ASST_ITM069" &                'ASST_ITM069
                                                        ",@ASST_ITM070" &                'ASST_ITM070
                                                        ",@ASST_ITM071" &                'ASST_ITM071
                                                        ",@ASST_ITM072" &                'ASST_ITM072
                                                        ",@ASST_ITM073" &                'ASST_ITM073
                                                        ",@ASST_ITM074" &                'ASST_ITM074
                                                        ",@ASST_ITM075" &                'ASST_ITM075
                                                        ",@ASST_ITM076" &                'ASST_ITM076
                                                        ",@ASST_ITM077" &                'ASST_ITM077
                                                        ",@ASST_ITM078" &                'ASST_ITM078
                                                        ",@ASST_ITM079" &                'ASST_ITM079
                                                        ",@ASST_ITM080" &                'ASST_ITM080
                                                        ",@ASST_ITM081" &                'ASST_ITM081
                                                        ",@ASST_ITM082" &                'ASST_ITM082
                                                        ",@ASST_ITM083" &                'ASST_ITM083
                                                        ",@ASST_ITM084" &                'ASST_ITM084
                                                        ",@ASST_ITM085" &                'ASST_ITM085
                                                        ",@ASST_ITM086" &                'ASST_ITM086
                                                        ",@ASST_ITM087" &                'ASST_ITM087
                                                        ",@ASST_ITM088" &                'ASST_ITM088
                                                        ",@ASST_ITM089" &                'ASST_ITM089
                                                        ",@ASST_ITM090" &                'ASST_ITM090
                                                        ",@ASST_ITM091" &                'ASST_ITM091
                                                        ",@ASST_ITM092" &                'ASST_ITM092
                                                        ",@ASST_ITM093" &                'ASST_ITM093
                                                        ",@ASST_ITM094" &                'ASST_ITM094
                                                        ",@ASST_ITM095" &                'ASST_ITM095
                                                        ",@ASST_ITM096" &                'ASST_ITM096
                                                        ",@ASST_ITM097" &                'ASST_ITM097
                                                        ",@ASST_ITM098" &                'ASST_ITM098
                                                        ",@ASST_ITM099" &                'ASST_ITM099
                                                        ",@ASST_ITM100" &                'ASST_ITM100
                                                        ",@ASST_ITM101" &                'ASST_ITM101
                                                        ",@ASST_ITM102" &                'ASST_ITM102
                                                        ",@ASST_ITM103" &                'ASST_ITM103
                                                        ",@ASST_ITM104" &                'ASST_ITM104
                                                        ",@ASST_ITM105" &                'ASST_ITM105
                                                        ",@ASST_ITM106" &                'ASST_ITM106
                                                        ",@ASST_ITM107" &                'ASST_ITM107
                                                        ",@ASST_ITM108" &                'ASST_ITM108
                                                        ",@ASST_ITM109" &                'ASST_ITM109
                                                        ",@ASST_ITM110" &                'ASST_ITM110
                                                        ",@ASST_ITM111" &                'ASST_ITM111
                                                        ",@ASST_ITM112" &                'ASST_ITM112
                                                        ",@ASST_ITM113" &                'ASST_ITM113
                                                        ",@ASST_ITM114" &                'ASST_ITM114
                                                        ",@ASST_ITM115" &                'ASST_ITM115
                                                        ",@ASST_ITM116" &                'ASST_ITM116
                                                        ",@ASST_ITM117" &                'ASST_ITM117
                                                        ",@ASST_ITM118" &                'ASST_ITM118
                                                        ",@ASST_ITM119" &                'ASST_ITM119
                                                        ",@ASST_ITM120" &                'ASST_ITM120
                                                        ",@ASST_ITM121" &                'ASST_ITM121
                                                        ",@ASST_ITM122" &                'ASST_ITM122
                                                        ",@ASST_ITM123" &                'ASST_ITM123
                                                        ",@ASST_ITM124" &                'ASST_ITM124
                                                        ",@ASST_ITM125" &                'ASST_ITM125
                                                        ",@ASST_ITM126" &                'ASST_ITM126
                                                        ",@ASST_ITM127" &                'ASST_ITM127
                                                        ",@ASST_ITM128" &                'ASST_ITM128
                                                        ",@ASST_ITM129" &                'ASST_ITM129
                                                        ",@ASST_ITM130" &                'ASST_ITM130
                                                        ",@ASST_ITM131" &                'ASST_ITM131
                                                        ",@ASST_ITM132" &                'ASST_ITM132
                                                        ",@LASTUPDUSER_CD" &             'LASTUPDUSER_CD
                                                        ",@LASTUPD_DT" &                 'LASTUPD_DT
                                                        ")"

#End Region

End Class
