Namespace LORRIRIA_ASST1DataSetTableAdapters
    
    Partial Public Class LORRIRIA_ASST1TableAdapter
        Inherits Common.TableAdapterBase(Of LORRIRIA_ASST1DataSet.LORRIRIA_ASST1DataTable)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal PATIENT_NO As String,  _
                    ByVal HSP_HISTORY_NO As Integer,  _
                    ByVal CH_NO As Integer,  _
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
            If (PATIENT_NO Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PATIENT_NO")
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(PATIENT_NO,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(HSP_HISTORY_NO,Integer)
            Me.Adapter.UpdateCommand.Parameters(2).Value = CType(CH_NO,Integer)
            If (ASST_ITM001.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(ASST_ITM001.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM002.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(ASST_ITM002.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM003.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(ASST_ITM003.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM004.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(ASST_ITM004.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM005.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(ASST_ITM005.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM006.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(ASST_ITM006.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM007.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(ASST_ITM007.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM008.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(ASST_ITM008.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM009.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(ASST_ITM009.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM010.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(ASST_ITM010.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM011.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(ASST_ITM011.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM012.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(ASST_ITM012.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM013.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(ASST_ITM013.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM014.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(ASST_ITM014.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM015.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(ASST_ITM015.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM016.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(ASST_ITM016.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM017.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(ASST_ITM017.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM018.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(ASST_ITM018.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM019.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(ASST_ITM019.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM020.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(ASST_ITM020.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM021.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(ASST_ITM021.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM022.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(ASST_ITM022.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM023.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(ASST_ITM023.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM024.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(ASST_ITM024.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM025.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(ASST_ITM025.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM026.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(ASST_ITM026.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM027.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(ASST_ITM027.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM028.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(ASST_ITM028.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM029.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(ASST_ITM029.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM030.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(ASST_ITM030.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM031.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(ASST_ITM031.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM032.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(ASST_ITM032.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM033.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(ASST_ITM033.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM034.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(ASST_ITM034.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM035.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(ASST_ITM035.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM036.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(ASST_ITM036.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM037.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(ASST_ITM037.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM038.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(ASST_ITM038.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM039.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(ASST_ITM039.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM040.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(ASST_ITM040.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM041.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(ASST_ITM041.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM042.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(ASST_ITM042.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM043.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(ASST_ITM043.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM044.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(ASST_ITM044.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM045.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(ASST_ITM045.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM046.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(ASST_ITM046.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM047.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(ASST_ITM047.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM048.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(ASST_ITM048.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM049.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(ASST_ITM049.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM050.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(ASST_ITM050.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM051.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(ASST_ITM051.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM052.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(ASST_ITM052.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM053.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(ASST_ITM053.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM054.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(ASST_ITM054.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM055.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(ASST_ITM055.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM056.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(ASST_ITM056.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM057.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(ASST_ITM057.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM058.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(ASST_ITM058.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM059.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(ASST_ITM059.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM060.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(ASST_ITM060.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM061.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(ASST_ITM061.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM062.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(ASST_ITM062.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM063.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(ASST_ITM063.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM064.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(ASST_ITM064.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM065.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(ASST_ITM065.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM066.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(ASST_ITM066.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM067.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(ASST_ITM067.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM068.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(ASST_ITM068.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM069.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(ASST_ITM069.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM070.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(ASST_ITM070.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM071.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(ASST_ITM071.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM072.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(ASST_ITM072.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM073.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(ASST_ITM073.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM074.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(ASST_ITM074.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM075.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(ASST_ITM075.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM076.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(ASST_ITM076.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM077.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(ASST_ITM077.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM078.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(ASST_ITM078.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM079.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(ASST_ITM079.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM080.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(ASST_ITM080.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM081.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(ASST_ITM081.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM082.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(ASST_ITM082.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM083.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(ASST_ITM083.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM084.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(ASST_ITM084.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM085.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(ASST_ITM085.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM086.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(ASST_ITM086.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(88).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM087.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(ASST_ITM087.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM088.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(ASST_ITM088.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM089.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(ASST_ITM089.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM090.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(ASST_ITM090.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM091.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(ASST_ITM091.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM092.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(ASST_ITM092.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM093.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(ASST_ITM093.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM094.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(ASST_ITM094.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM095.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(ASST_ITM095.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM096.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(ASST_ITM096.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(98).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM097.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(ASST_ITM097.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM098.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(ASST_ITM098.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM099.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(ASST_ITM099.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM100.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(ASST_ITM100.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM101.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(ASST_ITM101.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM102.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(ASST_ITM102.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(104).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM103.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(ASST_ITM103.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(105).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM104.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(ASST_ITM104.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(106).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM105.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(ASST_ITM105.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(107).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM106.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(ASST_ITM106.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(108).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM107.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(ASST_ITM107.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(109).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM108.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(ASST_ITM108.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(110).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM109.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(ASST_ITM109.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(111).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM110.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(ASST_ITM110.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(112).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM111.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(ASST_ITM111.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(113).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM112.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(ASST_ITM112.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(114).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM113.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(ASST_ITM113.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(115).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM114.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(ASST_ITM114.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(116).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM115.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(ASST_ITM115.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(117).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM116.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(ASST_ITM116.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(118).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM117.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(ASST_ITM117.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(119).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM118.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(ASST_ITM118.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(120).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM119.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(ASST_ITM119.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(121).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM120.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(ASST_ITM120.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(122).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM121.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(ASST_ITM121.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(123).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM122.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(ASST_ITM122.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(124).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM123.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(ASST_ITM123.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(125).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM124.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(ASST_ITM124.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(126).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM125.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(ASST_ITM125.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(127).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM126.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(ASST_ITM126.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(128).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM127.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(ASST_ITM127.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(129).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM128.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(ASST_ITM128.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(130).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM129.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(ASST_ITM129.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(131).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM130.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(ASST_ITM130.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(132).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM131.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(ASST_ITM131.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(133).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM132.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(ASST_ITM132.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(134).Value = Global.System.DBNull.Value
            End If
            If (LASTUPDUSER_CD Is Nothing) Then
                Throw New Global.System.ArgumentNullException("LASTUPDUSER_CD")
            Else
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(LASTUPDUSER_CD,String)
            End If
            If (LASTUPD_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(LASTUPD_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(136).Value = Global.System.DBNull.Value
            End If
            If (Original_PATIENT_NO Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_PATIENT_NO")
            Else
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(Original_PATIENT_NO,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(138).Value = CType(Original_HSP_HISTORY_NO,Integer)
            Me.Adapter.UpdateCommand.Parameters(139).Value = CType(Original_CH_NO,Integer)
            If (Original_ASST_ITM001.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(Original_ASST_ITM001.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(141).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM002.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(Original_ASST_ITM002.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(143).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM003.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(144).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(Original_ASST_ITM003.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(144).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(145).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM004.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(Original_ASST_ITM004.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(147).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM005.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(148).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(Original_ASST_ITM005.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(148).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(149).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM006.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(Original_ASST_ITM006.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(151).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM007.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(152).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(Original_ASST_ITM007.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(152).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(153).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM008.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(154).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(Original_ASST_ITM008.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(154).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(155).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM009.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(156).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(Original_ASST_ITM009.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(156).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(157).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM010.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(158).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(Original_ASST_ITM010.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(158).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(159).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM011.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(160).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(Original_ASST_ITM011.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(160).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(161).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM012.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(162).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(Original_ASST_ITM012.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(162).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(163).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM013.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(164).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(Original_ASST_ITM013.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(164).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(165).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM014.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(166).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(Original_ASST_ITM014.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(166).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(167).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM015.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(168).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(Original_ASST_ITM015.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(168).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(169).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM016.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(170).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(171).Value = CType(Original_ASST_ITM016.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(170).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(171).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM017.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(172).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(Original_ASST_ITM017.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(172).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(173).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM018.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(174).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(Original_ASST_ITM018.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(174).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(175).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM019.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(176).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(Original_ASST_ITM019.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(176).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(177).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM020.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(178).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(Original_ASST_ITM020.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(178).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(179).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM021.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(180).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(Original_ASST_ITM021.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(180).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(181).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM022.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(182).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(Original_ASST_ITM022.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(182).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(183).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM023.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(184).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(Original_ASST_ITM023.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(184).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(185).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM024.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(186).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(187).Value = CType(Original_ASST_ITM024.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(186).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(187).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM025.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(188).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(189).Value = CType(Original_ASST_ITM025.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(188).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(189).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM026.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(190).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(191).Value = CType(Original_ASST_ITM026.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(190).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(191).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM027.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(192).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(193).Value = CType(Original_ASST_ITM027.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(192).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(193).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM028.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(194).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(195).Value = CType(Original_ASST_ITM028.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(194).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(195).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM029.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(196).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(197).Value = CType(Original_ASST_ITM029.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(196).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(197).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM030.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(198).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(199).Value = CType(Original_ASST_ITM030.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(198).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(199).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM031.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(200).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(201).Value = CType(Original_ASST_ITM031.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(200).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(201).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM032.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(202).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(203).Value = CType(Original_ASST_ITM032.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(202).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(203).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM033.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(204).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(205).Value = CType(Original_ASST_ITM033.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(204).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(205).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM034.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(206).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(207).Value = CType(Original_ASST_ITM034.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(206).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(207).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM035.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(208).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(209).Value = CType(Original_ASST_ITM035.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(208).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(209).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM036.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(210).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(211).Value = CType(Original_ASST_ITM036.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(210).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(211).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM037.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(212).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(213).Value = CType(Original_ASST_ITM037.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(212).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(213).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM038.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(214).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(215).Value = CType(Original_ASST_ITM038.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(214).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(215).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM039.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(216).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(217).Value = CType(Original_ASST_ITM039.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(216).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(217).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM040.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(218).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(219).Value = CType(Original_ASST_ITM040.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(218).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(219).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM041.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(220).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(221).Value = CType(Original_ASST_ITM041.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(220).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(221).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM042.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(222).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(223).Value = CType(Original_ASST_ITM042.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(222).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(223).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM043.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(224).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(225).Value = CType(Original_ASST_ITM043.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(224).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(225).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM044.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(226).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(227).Value = CType(Original_ASST_ITM044.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(226).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(227).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM045.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(228).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(229).Value = CType(Original_ASST_ITM045.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(228).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(229).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM046.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(230).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(231).Value = CType(Original_ASST_ITM046.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(230).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(231).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM047.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(232).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(233).Value = CType(Original_ASST_ITM047.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(232).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(233).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM048.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(234).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(235).Value = CType(Original_ASST_ITM048.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(234).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(235).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM049.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(236).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(237).Value = CType(Original_ASST_ITM049.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(236).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(237).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM050.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(238).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(239).Value = CType(Original_ASST_ITM050.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(238).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(239).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM051.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(240).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(241).Value = CType(Original_ASST_ITM051.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(240).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(241).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM052.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(242).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(243).Value = CType(Original_ASST_ITM052.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(242).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(243).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM053.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(244).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(245).Value = CType(Original_ASST_ITM053.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(244).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(245).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM054.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(246).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(247).Value = CType(Original_ASST_ITM054.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(246).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(247).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM055.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(248).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(249).Value = CType(Original_ASST_ITM055.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(248).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(249).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM056.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(250).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(251).Value = CType(Original_ASST_ITM056.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(250).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(251).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM057.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(252).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(253).Value = CType(Original_ASST_ITM057.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(252).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(253).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM058.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(254).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(255).Value = CType(Original_ASST_ITM058.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(254).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(255).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM059.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(256).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(257).Value = CType(Original_ASST_ITM059.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(256).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(257).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM060.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(258).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(259).Value = CType(Original_ASST_ITM060.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(258).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(259).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM061.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(260).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(261).Value = CType(Original_ASST_ITM061.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(260).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(261).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM062.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(262).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(263).Value = CType(Original_ASST_ITM062.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(262).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(263).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM063.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(264).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(265).Value = CType(Original_ASST_ITM063.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(264).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(265).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM064.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(266).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(267).Value = CType(Original_ASST_ITM064.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(266).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(267).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM065.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(268).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(269).Value = CType(Original_ASST_ITM065.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(268).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(269).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM066.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(270).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(271).Value = CType(Original_ASST_ITM066.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(270).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(271).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM067.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(272).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(273).Value = CType(Original_ASST_ITM067.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(272).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(273).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM068.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(274).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(275).Value = CType(Original_ASST_ITM068.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(274).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(275).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM069.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(276).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(277).Value = CType(Original_ASST_ITM069.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(276).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(277).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM070.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(278).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(279).Value = CType(Original_ASST_ITM070.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(278).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(279).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM071.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(280).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(281).Value = CType(Original_ASST_ITM071.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(280).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(281).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM072.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(282).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(283).Value = CType(Original_ASST_ITM072.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(282).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(283).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM073.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(284).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(285).Value = CType(Original_ASST_ITM073.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(284).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(285).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM074.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(286).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(287).Value = CType(Original_ASST_ITM074.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(286).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(287).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM075.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(288).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(289).Value = CType(Original_ASST_ITM075.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(288).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(289).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM076.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(290).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(291).Value = CType(Original_ASST_ITM076.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(290).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(291).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM077.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(292).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(293).Value = CType(Original_ASST_ITM077.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(292).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(293).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM078.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(294).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(295).Value = CType(Original_ASST_ITM078.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(294).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(295).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM079.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(296).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(297).Value = CType(Original_ASST_ITM079.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(296).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(297).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM080.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(298).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(299).Value = CType(Original_ASST_ITM080.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(298).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(299).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM081.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(300).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(301).Value = CType(Original_ASST_ITM081.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(300).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(301).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM082.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(302).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(303).Value = CType(Original_ASST_ITM082.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(302).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(303).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM083.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(304).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(305).Value = CType(Original_ASST_ITM083.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(304).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(305).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM084.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(306).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(307).Value = CType(Original_ASST_ITM084.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(306).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(307).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM085.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(308).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(309).Value = CType(Original_ASST_ITM085.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(308).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(309).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM086.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(310).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(311).Value = CType(Original_ASST_ITM086.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(310).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(311).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM087.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(312).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(313).Value = CType(Original_ASST_ITM087.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(312).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(313).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM088.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(314).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(315).Value = CType(Original_ASST_ITM088.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(314).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(315).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM089.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(316).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(317).Value = CType(Original_ASST_ITM089.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(316).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(317).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM090.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(318).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(319).Value = CType(Original_ASST_ITM090.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(318).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(319).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM091.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(320).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(321).Value = CType(Original_ASST_ITM091.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(320).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(321).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM092.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(322).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(323).Value = CType(Original_ASST_ITM092.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(322).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(323).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM093.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(324).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(325).Value = CType(Original_ASST_ITM093.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(324).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(325).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM094.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(326).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(327).Value = CType(Original_ASST_ITM094.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(326).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(327).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM095.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(328).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(329).Value = CType(Original_ASST_ITM095.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(328).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(329).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM096.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(330).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(331).Value = CType(Original_ASST_ITM096.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(330).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(331).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM097.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(332).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(333).Value = CType(Original_ASST_ITM097.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(332).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(333).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM098.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(334).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(335).Value = CType(Original_ASST_ITM098.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(334).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(335).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM099.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(336).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(337).Value = CType(Original_ASST_ITM099.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(336).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(337).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM100.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(338).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(339).Value = CType(Original_ASST_ITM100.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(338).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(339).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM101.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(340).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(341).Value = CType(Original_ASST_ITM101.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(340).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(341).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM102.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(342).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(343).Value = CType(Original_ASST_ITM102.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(342).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(343).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM103.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(344).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(345).Value = CType(Original_ASST_ITM103.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(344).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(345).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM104.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(346).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(347).Value = CType(Original_ASST_ITM104.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(346).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(347).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM105.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(348).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(349).Value = CType(Original_ASST_ITM105.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(348).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(349).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM106.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(350).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(351).Value = CType(Original_ASST_ITM106.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(350).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(351).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM107.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(352).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(353).Value = CType(Original_ASST_ITM107.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(352).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(353).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM108.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(354).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(355).Value = CType(Original_ASST_ITM108.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(354).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(355).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM109.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(356).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(357).Value = CType(Original_ASST_ITM109.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(356).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(357).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM110.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(358).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(359).Value = CType(Original_ASST_ITM110.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(358).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(359).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM111.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(360).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(361).Value = CType(Original_ASST_ITM111.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(360).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(361).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM112.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(362).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(363).Value = CType(Original_ASST_ITM112.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(362).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(363).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM113.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(364).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(365).Value = CType(Original_ASST_ITM113.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(364).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(365).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM114.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(366).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(367).Value = CType(Original_ASST_ITM114.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(366).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(367).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM115.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(368).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(369).Value = CType(Original_ASST_ITM115.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(368).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(369).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM116.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(370).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(371).Value = CType(Original_ASST_ITM116.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(370).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(371).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM117.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(372).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(373).Value = CType(Original_ASST_ITM117.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(372).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(373).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM118.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(374).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(375).Value = CType(Original_ASST_ITM118.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(374).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(375).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM119.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(376).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(377).Value = CType(Original_ASST_ITM119.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(376).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(377).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM120.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(378).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(379).Value = CType(Original_ASST_ITM120.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(378).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(379).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM121.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(380).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(381).Value = CType(Original_ASST_ITM121.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(380).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(381).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM122.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(382).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(383).Value = CType(Original_ASST_ITM122.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(382).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(383).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM123.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(384).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(385).Value = CType(Original_ASST_ITM123.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(384).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(385).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM124.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(386).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(387).Value = CType(Original_ASST_ITM124.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(386).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(387).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM125.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(388).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(389).Value = CType(Original_ASST_ITM125.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(388).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(389).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM126.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(390).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(391).Value = CType(Original_ASST_ITM126.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(390).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(391).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM127.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(392).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(393).Value = CType(Original_ASST_ITM127.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(392).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(393).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM128.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(394).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(395).Value = CType(Original_ASST_ITM128.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(394).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(395).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM129.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(396).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(397).Value = CType(Original_ASST_ITM129.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(396).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(397).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM130.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(398).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(399).Value = CType(Original_ASST_ITM130.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(398).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(399).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM131.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(400).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(401).Value = CType(Original_ASST_ITM131.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(400).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(401).Value = Global.System.DBNull.Value
            End If
            If (Original_ASST_ITM132.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(402).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(403).Value = CType(Original_ASST_ITM132.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(402).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(403).Value = Global.System.DBNull.Value
            End If
            If (Original_LASTUPDUSER_CD Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_LASTUPDUSER_CD")
            Else
                Me.Adapter.UpdateCommand.Parameters(404).Value = CType(Original_LASTUPDUSER_CD,String)
            End If
            If (Original_LASTUPD_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(405).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(406).Value = CType(Original_LASTUPD_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(405).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(406).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
End Namespace
