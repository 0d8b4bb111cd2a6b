Option Strict Off
Option Explicit On

Namespace LORRIRIA_ASST1DataSetTableAdapters
    
    Partial Public Class LORRIRIA_ASST1TableAdapter
        Inherits Common.TableAdapterBase(Of LORRIRIA_ASST1DataSet.LORRIRIA_ASST1DataTable)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal PATIENT_NO As String, ByVal HSP_HISTORY_NO As Integer, ByVal CH_NO As Integer, ByVal ASST_ITM001 As Global.System.Nullable(Of Integer), ByVal ASST_ITM002 As Global.System.Nullable(Of Integer), ByVal ASST_ITM003 As Global.System.Nullable(Of Integer), ByVal ASST_ITM004 As Global.System.Nullable(Of Integer), ByVal ASST_ITM005 As Global.System.Nullable(Of Integer), ByVal ASST_ITM006 As Global.System.Nullable(Of Integer), ByVal ASST_ITM007 As Global.System.Nullable(Of Integer), ByVal ASST_ITM008 As Global.System.Nullable(Of Integer), ByVal ASST_ITM009 As Global.System.Nullable(Of Integer), ByVal ASST_ITM010 As Global.System.Nullable(Of Integer), ByVal ASST_ITM011 As Global.System.Nullable(Of Integer), ByVal ASST_ITM012 As Global.System.Nullable(Of Integer), ByVal ASST_ITM013 As Global.System.Nullable(Of Integer), ByVal ASST_ITM014 As Global.System.Nullable(Of Integer), ByVal ASST_ITM015 As Global.System.Nullable(Of Integer), ByVal ASST_ITM016 As Global.System.Nullable(Of Integer), ByVal ASST_ITM017 As Global.System.Nullable(Of Integer), ByVal ASST_ITM018 As Global.System.Nullable(Of Integer), ByVal ASST_ITM019 As Global.System.Nullable(Of Integer), ByVal ASST_ITM020 As Global.System.Nullable(Of Integer), ByVal ASST_ITM021 As Global.System.Nullable(Of Integer), ByVal ASST_ITM022 As Global.System.Nullable(Of Integer), ByVal ASST_ITM023 As Global.System.Nullable(Of Integer), ByVal ASST_ITM024 As Global.System.Nullable(Of Integer), ByVal ASST_ITM025 As Global.System.Nullable(Of Integer), ByVal ASST_ITM026 As Global.System.Nullable(Of Integer), ByVal ASST_ITM027 As Global.System.Nullable(Of Integer), ByVal ASST_ITM028 As Global.System.Nullable(Of Integer), ByVal ASST_ITM029 As Global.System.Nullable(Of Integer), ByVal ASST_ITM030 As Global.System.Nullable(Of Integer), ByVal ASST_ITM031 As Global.System.Nullable(Of Integer), ByVal ASST_ITM032 As Global.System.Nullable(Of Integer), ByVal ASST_ITM033 As Global.System.Nullable(Of Integer), ByVal ASST_ITM034 As Global.System.Nullable(Of Integer), ByVal ASST_ITM035 As Global.System.Nullable(Of Integer), ByVal ASST_ITM036 As Global.System.Nullable(Of Integer), ByVal ASST_ITM037 As Global.System.Nullable(Of Integer), ByVal ASST_ITM038 As Global.System.Nullable(Of Integer), ByVal ASST_ITM039 As Global.System.Nullable(Of Integer), ByVal ASST_ITM040 As Global.System.Nullable(Of Integer), ByVal ASST_ITM041 As Global.System.Nullable(Of Integer), ByVal ASST_ITM042 As Global.System.Nullable(Of Integer), ByVal ASST_ITM043 As Global.System.Nullable(Of Integer), ByVal ASST_ITM044 As Global.System.Nullable(Of Integer), ByVal ASST_ITM045 As Global.System.Nullable(Of Integer), ByVal ASST_ITM046 As Global.System.Nullable(Of Integer), ByVal ASST_ITM047 As Global.System.Nullable(Of Integer), ByVal ASST_ITM048 As Global.System.Nullable(Of Integer), ByVal ASST_ITM049 As Global.System.Nullable(Of Integer), ByVal ASST_ITM050 As Global.System.Nullable(Of Integer), ByVal ASST_ITM051 As Global.System.Nullable(Of Integer), ByVal ASST_ITM052 As Global.System.Nullable(Of Integer), ByVal ASST_ITM053 As Global.System.Nullable(Of Integer), ByVal ASST_ITM054 As Global.System.Nullable(Of Integer), ByVal ASST_ITM055 As Global.System.Nullable(Of Integer), ByVal ASST_ITM056 As Global.System.Nullable(Of Integer), ByVal ASST_ITM057 As Global.System.Nullable(Of Integer), ByVal ASST_ITM058 As Global.System.Nullable(Of Integer), ByVal ASST_ITM059 As Global.System.Nullable(Of Integer), ByVal ASST_ITM060 As Global.System.Nullable(Of Integer), ByVal ASST_ITM061 As Global.System.Nullable(Of Integer), ByVal ASST_ITM062 As Global.System.Nullable(Of Integer), ByVal ASST_ITM063 As Global.System.Nullable(Of Integer), ByVal ASST_ITM064 As Global.System.Nullable(Of Integer), ByVal ASST_ITM065 As Global.System.Nullable(Of Integer), ByVal ASST_ITM066 As Global.System.Nullable(Of Integer), ByVal ASST_ITM067 As Global.System.Nullable(Of Integer), ByVal ASST_ITM068 As Global.System.Nullable(Of Integer), ByVal ASST_ITM069 As Global.System.Nullable(Of Integer), ByVal ASST_ITM070 As Global.System.Nullable(Of Integer), ByVal ASST_ITM071 As Global.System.Nullable(Of Integer), ByVal ASST_ITM072 As Global.System.Nullable(Of Integer), ByVal ASST_ITM073 As Global.System.Nullable(Of Integer), ByVal ASST_ITM074 As Global.System.Nullable(Of Integer), ByVal ASST_ITM075 As Global.System.Nullable(Of Integer), ByVal ASST_ITM076 As Global.System.Nullable(Of Integer), ByVal ASST_ITM077 As Global.System.Nullable(Of Integer), ByVal ASST_ITM078 As Global.System.Nullable(Of Integer), ByVal ASST_ITM079 As Global.System.Nullable(Of Integer), ByVal ASST_ITM080 As Global.System.Nullable(Of Integer), ByVal ASST_ITM081 As Global.System.Nullable(Of Integer), ByVal ASST_ITM082 As Global.System.Nullable(Of Integer), ByVal ASST_ITM083 As Global.System.Nullable(Of Integer), ByVal ASST_ITM084 As Global.System.Nullable(Of Integer), ByVal ASST_ITM085 As Global.System.Nullable(Of Integer), ByVal ASST_ITM086 As Global.System.Nullable(Of Integer), ByVal ASST_ITM087 As Global.System.Nullable(Of Integer), ByVal ASST_ITM088 As Global.System.Nullable(Of Integer), ByVal ASST_ITM089 As Global.System.Nullable(Of Integer), ByVal ASST_ITM090 As Global.System.Nullable(Of Integer), ByVal ASST_ITM091 As Global.System.Nullable(Of Integer), ByVal ASST_ITM092 As Global.System.Nullable(Of Integer), ByVal ASST_ITM093 As Global.System.Nullable(Of Integer), ByVal ASST_ITM094 As Global.System.Nullable(Of Integer), ByVal ASST_ITM095 As Global.System.Nullable(Of Integer), ByVal ASST_ITM096 As Global.System.Nullable(Of Integer), ByVal ASST_ITM097 As Global.System.Nullable(Of Integer), ByVal ASST_ITM098 As Global.System.Nullable(Of Integer), ByVal ASST_ITM099 As Global.System.Nullable(Of Integer), ByVal ASST_ITM100 As Global.System.Nullable(Of Integer), ByVal ASST_ITM101 As Global.System.Nullable(Of Integer), ByVal ASST_ITM102 As Global.System.Nullable(Of Integer), ByVal ASST_ITM103 As Global.System.Nullable(Of Integer), ByVal ASST_ITM104 As Global.System.Nullable(Of Integer), ByVal ASST_ITM105 As Global.System.Nullable(Of Integer), ByVal ASST_ITM106 As Global.System.Nullable(Of Integer), ByVal ASST_ITM107 As Global.System.Nullable(Of Integer), ByVal ASST_ITM108 As Global.System.Nullable(Of Integer), ByVal ASST_ITM109 As Global.System.Nullable(Of Integer), ByVal ASST_ITM110 As Global.System.Nullable(Of Integer), ByVal ASST_ITM111 As Global.System.Nullable(Of Integer), ByVal ASST_ITM112 As Global.System.Nullable(Of Integer), ByVal ASST_ITM113 As Global.System.Nullable(Of Integer), ByVal ASST_ITM114 As Global.System.Nullable(Of Integer), ByVal ASST_ITM115 As Global.System.Nullable(Of Integer), ByVal ASST_ITM116 As Global.System.Nullable(Of Integer), ByVal ASST_ITM117 As Global.System.Nullable(Of Integer), ByVal ASST_ITM118 As Global.System.Nullable(Of Integer), ByVal ASST_ITM119 As Global.System.Nullable(Of Integer), ByVal ASST_ITM120 As Global.System.Nullable(Of Integer), ByVal ASST_ITM121 As Global.System.Nullable(Of Integer), ByVal ASST_ITM122 As Global.System.Nullable(Of Integer), ByVal ASST_ITM123 As Global.System.Nullable(Of Integer), ByVal ASST_ITM124 As Global.System.Nullable(Of Integer), ByVal ASST_ITM125 As Global.System.Nullable(Of Integer), ByVal ASST_ITM126 As Global.System.Nullable(Of Integer), ByVal ASST_ITM127 As Global.System.Nullable(Of Integer), ByVal ASST_ITM128 As Global.System.Nullable(Of Integer), ByVal ASST_ITM129 As Global.System.Nullable(Of Integer), ByVal ASST_ITM130 As Global.System.Nullable(Of Integer), ByVal ASST_ITM131 As Global.System.Nullable(Of Integer), ByVal ASST_ITM132 As Global.System.Nullable(Of Integer), ByVal LASTUPDUSER_CD As String, ByVal LASTUPD_DT As Global.System.Nullable(Of Date)) As Integer
            If (PATIENT_NO Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PATIENT_NO")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(PATIENT_NO,String)
            End If
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(HSP_HISTORY_NO,Integer)
            Me.Adapter.InsertCommand.Parameters(2).Value = CType(CH_NO,Integer)
            If (ASST_ITM001.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(ASST_ITM001.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM002.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(ASST_ITM002.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM003.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(ASST_ITM003.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM004.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(ASST_ITM004.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM005.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(ASST_ITM005.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM006.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(ASST_ITM006.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM007.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(ASST_ITM007.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM008.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(ASST_ITM008.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM009.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(ASST_ITM009.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM010.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(ASST_ITM010.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM011.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(ASST_ITM011.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM012.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(ASST_ITM012.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM013.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(ASST_ITM013.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM014.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(ASST_ITM014.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM015.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(ASST_ITM015.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM016.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(ASST_ITM016.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM017.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(ASST_ITM017.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM018.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(ASST_ITM018.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM019.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(ASST_ITM019.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM020.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(ASST_ITM020.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM021.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(ASST_ITM021.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM022.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(ASST_ITM022.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM023.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(ASST_ITM023.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM024.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(ASST_ITM024.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM025.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(ASST_ITM025.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM026.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(ASST_ITM026.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM027.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(ASST_ITM027.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM028.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(ASST_ITM028.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM029.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(ASST_ITM029.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM030.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(ASST_ITM030.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM031.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(ASST_ITM031.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM032.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(ASST_ITM032.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM033.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(ASST_ITM033.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM034.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(ASST_ITM034.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM035.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(ASST_ITM035.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM036.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(ASST_ITM036.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM037.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(ASST_ITM037.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM038.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(ASST_ITM038.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM039.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(ASST_ITM039.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM040.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(ASST_ITM040.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM041.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(ASST_ITM041.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM042.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(ASST_ITM042.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM043.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(ASST_ITM043.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM044.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(ASST_ITM044.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM045.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(ASST_ITM045.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM046.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(ASST_ITM046.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM047.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(ASST_ITM047.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM048.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(ASST_ITM048.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM049.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(ASST_ITM049.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM050.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(ASST_ITM050.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM051.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(ASST_ITM051.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM052.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(ASST_ITM052.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM053.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(ASST_ITM053.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM054.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(ASST_ITM054.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM055.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(ASST_ITM055.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM056.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(ASST_ITM056.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM057.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(ASST_ITM057.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM058.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(ASST_ITM058.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM059.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(ASST_ITM059.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM060.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(ASST_ITM060.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM061.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(ASST_ITM061.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM062.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(ASST_ITM062.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM063.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(ASST_ITM063.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM064.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(ASST_ITM064.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM065.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(ASST_ITM065.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM066.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(ASST_ITM066.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM067.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(ASST_ITM067.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM068.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(ASST_ITM068.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM069.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(ASST_ITM069.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM070.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(ASST_ITM070.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM071.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(73).Value = CType(ASST_ITM071.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM072.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(74).Value = CType(ASST_ITM072.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM073.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(75).Value = CType(ASST_ITM073.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(75).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM074.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(76).Value = CType(ASST_ITM074.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM075.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(77).Value = CType(ASST_ITM075.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(77).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM076.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(78).Value = CType(ASST_ITM076.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM077.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(79).Value = CType(ASST_ITM077.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(79).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM078.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(80).Value = CType(ASST_ITM078.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM079.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(81).Value = CType(ASST_ITM079.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(81).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM080.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(82).Value = CType(ASST_ITM080.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(82).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM081.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(83).Value = CType(ASST_ITM081.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(83).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM082.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(84).Value = CType(ASST_ITM082.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM083.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(85).Value = CType(ASST_ITM083.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(85).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM084.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(86).Value = CType(ASST_ITM084.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(86).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM085.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(87).Value = CType(ASST_ITM085.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(87).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM086.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(88).Value = CType(ASST_ITM086.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(88).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM087.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(89).Value = CType(ASST_ITM087.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(89).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM088.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(90).Value = CType(ASST_ITM088.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(90).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM089.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(91).Value = CType(ASST_ITM089.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(91).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM090.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(92).Value = CType(ASST_ITM090.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(92).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM091.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(93).Value = CType(ASST_ITM091.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(93).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM092.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(94).Value = CType(ASST_ITM092.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(94).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM093.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(95).Value = CType(ASST_ITM093.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(95).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM094.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(96).Value = CType(ASST_ITM094.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(96).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM095.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(97).Value = CType(ASST_ITM095.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(97).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM096.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(98).Value = CType(ASST_ITM096.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(98).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM097.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(99).Value = CType(ASST_ITM097.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(99).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM098.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(100).Value = CType(ASST_ITM098.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(100).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM099.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(101).Value = CType(ASST_ITM099.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(101).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM100.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(102).Value = CType(ASST_ITM100.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(102).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM101.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(103).Value = CType(ASST_ITM101.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(103).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM102.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(104).Value = CType(ASST_ITM102.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(104).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM103.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(105).Value = CType(ASST_ITM103.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(105).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM104.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(106).Value = CType(ASST_ITM104.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(106).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM105.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(107).Value = CType(ASST_ITM105.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(107).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM106.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(108).Value = CType(ASST_ITM106.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(108).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM107.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(109).Value = CType(ASST_ITM107.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(109).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM108.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(110).Value = CType(ASST_ITM108.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(110).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM109.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(111).Value = CType(ASST_ITM109.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(111).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM110.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(112).Value = CType(ASST_ITM110.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(112).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM111.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(113).Value = CType(ASST_ITM111.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(113).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM112.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(114).Value = CType(ASST_ITM112.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(114).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM113.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(115).Value = CType(ASST_ITM113.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(115).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM114.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(116).Value = CType(ASST_ITM114.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(116).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM115.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(117).Value = CType(ASST_ITM115.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(117).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM116.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(118).Value = CType(ASST_ITM116.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(118).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM117.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(119).Value = CType(ASST_ITM117.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(119).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM118.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(120).Value = CType(ASST_ITM118.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(120).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM119.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(121).Value = CType(ASST_ITM119.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(121).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM120.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(122).Value = CType(ASST_ITM120.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(122).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM121.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(123).Value = CType(ASST_ITM121.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(123).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM122.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(124).Value = CType(ASST_ITM122.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(124).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM123.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(125).Value = CType(ASST_ITM123.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(125).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM124.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(126).Value = CType(ASST_ITM124.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(126).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM125.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(127).Value = CType(ASST_ITM125.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(127).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM126.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(128).Value = CType(ASST_ITM126.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(128).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM127.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(129).Value = CType(ASST_ITM127.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(129).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM128.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(130).Value = CType(ASST_ITM128.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(130).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM129.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(131).Value = CType(ASST_ITM129.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(131).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM130.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(132).Value = CType(ASST_ITM130.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(132).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM131.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(133).Value = CType(ASST_ITM131.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(133).Value = Global.System.DBNull.Value
            End If
            If (ASST_ITM132.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(134).Value = CType(ASST_ITM132.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(134).Value = Global.System.DBNull.Value
            End If
            If (LASTUPDUSER_CD Is Nothing) Then
                Throw New Global.System.ArgumentNullException("LASTUPDUSER_CD")
            Else
                Me.Adapter.InsertCommand.Parameters(135).Value = CType(LASTUPDUSER_CD,String)
            End If
            If (LASTUPD_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(136).Value = CType(LASTUPD_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(136).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
