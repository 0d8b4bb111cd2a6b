Option Strict Off
Option Explicit On

Namespace LORRIRIA_ASST1DataSetTableAdapters
    
    Partial Public Class LORRIRIA_ASST1TableAdapter
        Inherits Common.TableAdapterBase(Of LORRIRIA_ASST1DataSet.LORRIRIA_ASST1DataTable)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal ASST_ITM001 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM002 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM003 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM004 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM005 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM006 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM007 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM008 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM009 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM010 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM011 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM012 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM013 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM014 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM015 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM016 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM017 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM018 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM019 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM020 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM021 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM022 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM023 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM024 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM025 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM026 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM027 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM028 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM029 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM030 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM031 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM032 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM033 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM034 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM035 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM036 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM037 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM038 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM039 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM040 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM041 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM042 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM043 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM044 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM045 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM046 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM047 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM048 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM049 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM050 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM051 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM052 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM053 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM054 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM055 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM056 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM057 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM058 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM059 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM060 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM061 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM062 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM063 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM064 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM065 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM066 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM067 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM068 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM069 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM070 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM071 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM072 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM073 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM074 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM075 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM076 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM077 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM078 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM079 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM080 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM081 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM082 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM083 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM084 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM085 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM086 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM087 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM088 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM089 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM090 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM091 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM092 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM093 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM094 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM095 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM096 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM097 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM098 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM099 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM100 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM101 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM102 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM103 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM104 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM105 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM106 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM107 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM108 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM109 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM110 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM111 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM112 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM113 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM114 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM115 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM116 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM117 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM118 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM119 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM120 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM121 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM122 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM123 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM124 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM125 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM126 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM127 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM128 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM129 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM130 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM131 As Global.System.Nullable(Of Integer),  _
                    ByVal ASST_ITM132 As Global.System.Nullable(Of Integer),  _
                    ByVal LASTUPDUSER_CD As String,  _
                    ByVal LASTUPD_DT As Global.System.Nullable(Of Date),  _
                    ByVal Original_PATIENT_NO As String,  _
                    ByVal Original_HSP_HISTORY_NO As Integer,  _
                    ByVal Original_CH_NO As Integer,  _
                    ByVal Original_ASST_ITM001 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM002 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM003 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM004 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM005 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM006 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM007 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM008 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM009 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM010 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM011 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM012 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM013 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM014 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM015 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM016 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM017 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM018 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM019 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM020 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM021 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM022 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM023 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM024 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM025 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM026 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM027 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM028 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM029 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM030 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM031 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM032 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM033 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM034 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM035 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM036 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM037 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM038 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM039 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM040 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM041 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM042 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM043 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM044 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM045 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM046 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM047 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM048 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM049 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM050 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM051 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM052 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM053 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM054 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM055 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM056 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM057 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM058 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM059 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM060 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM061 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM062 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM063 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM064 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM065 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM066 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM067 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM068 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM069 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM070 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM071 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM072 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM073 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM074 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM075 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM076 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM077 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM078 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM079 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM080 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM081 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM082 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM083 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM084 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM085 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM086 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM087 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM088 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM089 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM090 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM091 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM092 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM093 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM094 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM095 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM096 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM097 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM098 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM099 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM100 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM101 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM102 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM103 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM104 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM105 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM106 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM107 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM108 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM109 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM110 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM111 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM112 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM113 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM114 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM115 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM116 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM117 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM118 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM119 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM120 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM121 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM122 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM123 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM124 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM125 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM126 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM127 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM128 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM129 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM130 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM131 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ASST_ITM132 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_LASTUPDUSER_CD As String,  _
                    ByVal Original_LASTUPD_DT As Global.System.Nullable(Of Date)) As Integer
            Return Me.Update(Original_PATIENT_NO, Original_HSP_HISTORY_NO, Original_CH_NO, ASST_ITM001, ASST_ITM002, ASST_ITM003, ASST_ITM004, ASST_ITM005, ASST_ITM006, ASST_ITM007, ASST_ITM008, ASST_ITM009, ASST_ITM010, ASST_ITM011, ASST_ITM012, ASST_ITM013, ASST_ITM014, ASST_ITM015, ASST_ITM016, ASST_ITM017, ASST_ITM018, ASST_ITM019, ASST_ITM020, ASST_ITM021, ASST_ITM022, ASST_ITM023, ASST_ITM024, ASST_ITM025, ASST_ITM026, ASST_ITM027, ASST_ITM028, ASST_ITM029, ASST_ITM030, ASST_ITM031, ASST_ITM032, ASST_ITM033, ASST_ITM034, ASST_ITM035, ASST_ITM036, ASST_ITM037, ASST_ITM038, ASST_ITM039, ASST_ITM040, ASST_ITM041, ASST_ITM042, ASST_ITM043, ASST_ITM044, ASST_ITM045, ASST_ITM046, ASST_ITM047, ASST_ITM048, ASST_ITM049, ASST_ITM050, ASST_ITM051, ASST_ITM052, ASST_ITM053, ASST_ITM054, ASST_ITM055, ASST_ITM056, ASST_ITM057, ASST_ITM058, ASST_ITM059, ASST_ITM060, ASST_ITM061, ASST_ITM062, ASST_ITM063, ASST_ITM064, ASST_ITM065, ASST_ITM066, ASST_ITM067, ASST_ITM068, ASST_ITM069, ASST_ITM070, ASST_ITM071, ASST_ITM072, ASST_ITM073, ASST_ITM074, ASST_ITM075, ASST_ITM076, ASST_ITM077, ASST_ITM078, ASST_ITM079, ASST_ITM080, ASST_ITM081, ASST_ITM082, ASST_ITM083, ASST_ITM084, ASST_ITM085, ASST_ITM086, ASST_ITM087, ASST_ITM088, ASST_ITM089, ASST_ITM090, ASST_ITM091, ASST_ITM092, ASST_ITM093, ASST_ITM094, ASST_ITM095, ASST_ITM096, ASST_ITM097, ASST_ITM098, ASST_ITM099, ASST_ITM100, ASST_ITM101, ASST_ITM102, ASST_ITM103, ASST_ITM104, ASST_ITM105, ASST_ITM106, ASST_ITM107, ASST_ITM108, ASST_ITM109, ASST_ITM110, ASST_ITM111, ASST_ITM112, ASST_ITM113, ASST_ITM114, ASST_ITM115, ASST_ITM116, ASST_ITM117, ASST_ITM118, ASST_ITM119, ASST_ITM120, ASST_ITM121, ASST_ITM122, ASST_ITM123, ASST_ITM124, ASST_ITM125, ASST_ITM126, ASST_ITM127, ASST_ITM128, ASST_ITM129, ASST_ITM130, ASST_ITM131, ASST_ITM132, LASTUPDUSER_CD, LASTUPD_DT, Original_PATIENT_NO, Original_HSP_HISTORY_NO, Original_CH_NO, Original_ASST_ITM001, Original_ASST_ITM002, Original_ASST_ITM003, Original_ASST_ITM004, Original_ASST_ITM005, Original_ASST_ITM006, Original_ASST_ITM007, Original_ASST_ITM008, Original_ASST_ITM009, Original_ASST_ITM010, Original_ASST_ITM011, Original_ASST_ITM012, Original_ASST_ITM013, Original_ASST_ITM014, Original_ASST_ITM015, Original_ASST_ITM016, Original_ASST_ITM017, Original_ASST_ITM018, Original_ASST_ITM019, Original_ASST_ITM020, Original_ASST_ITM021, Original_ASST_ITM022, Original_ASST_ITM023, Original_ASST_ITM024, Original_ASST_ITM025, Original_ASST_ITM026, Original_ASST_ITM027, Original_ASST_ITM028, Original_ASST_ITM029, Original_ASST_ITM030, Original_ASST_ITM031, Original_ASST_ITM032, Original_ASST_ITM033, Original_ASST_ITM034, Original_ASST_ITM035, Original_ASST_ITM036, Original_ASST_ITM037, Original_ASST_ITM038, Original_ASST_ITM039, Original_ASST_ITM040, Original_ASST_ITM041, Original_ASST_ITM042, Original_ASST_ITM043, Original_ASST_ITM044, Original_ASST_ITM045, Original_ASST_ITM046, Original_ASST_ITM047, Original_ASST_ITM048, Original_ASST_ITM049, Original_ASST_ITM050, Original_ASST_ITM051, Original_ASST_ITM052, Original_ASST_ITM053, Original_ASST_ITM054, Original_ASST_ITM055, Original_ASST_ITM056, Original_ASST_ITM057, Original_ASST_ITM058, Original_ASST_ITM059, Original_ASST_ITM060, Original_ASST_ITM061, Original_ASST_ITM062, Original_ASST_ITM063, Original_ASST_ITM064, Original_ASST_ITM065, Original_ASST_ITM066, Original_ASST_ITM067, Original_ASST_ITM068, Original_ASST_ITM069, Original_ASST_ITM070, Original_ASST_ITM071, Original_ASST_ITM072, Original_ASST_ITM073, Original_ASST_ITM074, Original_ASST_ITM075, Original_ASST_ITM076, Original_ASST_ITM077, Original_ASST_ITM078, Original_ASST_ITM079, Original_ASST_ITM080, Original_ASST_ITM081, Original_ASST_ITM082, Original_ASST_ITM083, Original_ASST_ITM084, Original_ASST_ITM085, Original_ASST_ITM086, Original_ASST_ITM087, Original_ASST_ITM088, Original_ASST_ITM089, Original_ASST_ITM090, Original_ASST_ITM091, Original_ASST_ITM092, Original_ASST_ITM093, Original_ASST_ITM094, Original_ASST_ITM095, Original_ASST_ITM096, Original_ASST_ITM097, Original_ASST_ITM098, Original_ASST_ITM099, Original_ASST_ITM100, Original_ASST_ITM101, Original_ASST_ITM102, Original_ASST_ITM103, Original_ASST_ITM104, Original_ASST_ITM105, Original_ASST_ITM106, Original_ASST_ITM107, Original_ASST_ITM108, Original_ASST_ITM109, Original_ASST_ITM110, Original_ASST_ITM111, Original_ASST_ITM112, Original_ASST_ITM113, Original_ASST_ITM114, Original_ASST_ITM115, Original_ASST_ITM116, Original_ASST_ITM117, Original_ASST_ITM118, Original_ASST_ITM119, Original_ASST_ITM120, Original_ASST_ITM121, Original_ASST_ITM122, Original_ASST_ITM123, Original_ASST_ITM124, Original_ASST_ITM125, Original_ASST_ITM126, Original_ASST_ITM127, Original_ASST_ITM128, Original_ASST_ITM129, Original_ASST_ITM130, Original_ASST_ITM131, Original_ASST_ITM132, Original_LASTUPDUSER_CD, Original_LASTUPD_DT)
        End Function
        
        '''<summary>
        '''Get the System.Data.SqlClient.SqlDataAdapter for the primary table.
        '''</summary>
        Public Function GetAdapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Return Me.Adapter
        End Function
    End Class
    
End Namespace
