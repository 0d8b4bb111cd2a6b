Namespace LORRIRIA_DPCDataSetTableAdapters
    
    Partial Public Class LORRIRIA_DPCTableAdapter
        Inherits Common.TableAdapterBase(Of LORRIRIA_DPCDataSet.LORRIRIA_DPCDataTable)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert( _
                    ByVal PATIENT_NO As String,  _
                    ByVal HSP_HISTORY_NO As Global.System.Nullable(Of Integer),  _
                    ByVal HSP_DT As Date,  _
                    ByVal OUT_HSP_DT As Global.System.Nullable(Of Date),  _
                    ByVal DEPT_CD As String,  _
                    ByVal MODEL_YEAR As String,  _
                    ByVal DPC_001 As String,  _
                    ByVal DPC_002 As String,  _
                    ByVal DPC_003 As String,  _
                    ByVal DPC_004 As String,  _
                    ByVal DPC_005 As String,  _
                    ByVal DPC_006 As String,  _
                    ByVal DPC_007 As String,  _
                    ByVal DPC_008 As String,  _
                    ByVal DPC_009 As String,  _
                    ByVal DPC_010 As String,  _
                    ByVal DPC_011 As String,  _
                    ByVal DPC_012 As String,  _
                    ByVal DPC_013 As String,  _
                    ByVal DPC_014 As String,  _
                    ByVal DPC_015 As String,  _
                    ByVal DPC_016 As String,  _
                    ByVal DPC_017 As String,  _
                    ByVal DPC_018 As String,  _
                    ByVal DPC_019 As String,  _
                    ByVal DPC_020 As String,  _
                    ByVal DPC_021 As String,  _
                    ByVal DPC_022 As String,  _
                    ByVal DPC_023 As String,  _
                    ByVal DPC_024 As String,  _
                    ByVal DPC_025 As String,  _
                    ByVal DPC_026 As String,  _
                    ByVal DPC_027 As String,  _
                    ByVal DPC_028 As String,  _
                    ByVal DPC_029 As String,  _
                    ByVal DPC_030 As String,  _
                    ByVal DPC_031 As String,  _
                    ByVal DPC_032 As String,  _
                    ByVal DPC_033 As String,  _
                    ByVal DPC_034 As String,  _
                    ByVal DPC_035 As String,  _
                    ByVal DPC_036 As String,  _
                    ByVal DPC_037 As String,  _
                    ByVal DPC_038 As String,  _
                    ByVal DPC_039 As String,  _
                    ByVal DPC_040 As String,  _
                    ByVal DPC_041 As String,  _
                    ByVal DPC_042 As String,  _
                    ByVal DPC_043 As String,  _
                    ByVal DPC_044 As String,  _
                    ByVal DPC_045 As String,  _
                    ByVal DPC_046 As String,  _
                    ByVal DPC_047 As String,  _
                    ByVal DPC_048 As String,  _
                    ByVal DPC_049 As String,  _
                    ByVal DPC_050 As String,  _
                    ByVal DPC_051 As String,  _
                    ByVal DPC_052 As String,  _
                    ByVal DPC_053 As String,  _
                    ByVal DPC_054 As String,  _
                    ByVal DPC_055 As String,  _
                    ByVal DPC_056 As String,  _
                    ByVal DPC_057 As String,  _
                    ByVal DPC_058 As String,  _
                    ByVal DPC_059 As String,  _
                    ByVal DPC_060 As String,  _
                    ByVal DPC_061 As String,  _
                    ByVal DPC_062 As String,  _
                    ByVal DPC_063 As String,  _
                    ByVal DPC_064 As String,  _
                    ByVal DPC_065 As String,  _
                    ByVal DPC_066 As String,  _
                    ByVal DPC_067 As String,  _
                    ByVal DPC_068 As String,  _
                    ByVal DPC_069 As String,  _
                    ByVal DPC_070 As String,  _
                    ByVal DPC_071 As String,  _
                    ByVal DPC_072 As String,  _
                    ByVal DPC_073 As String,  _
                    ByVal DPC_074 As String,  _
                    ByVal DPC_075 As String,  _
                    ByVal DPC_076 As String,  _
                    ByVal DPC_077 As String,  _
                    ByVal DPC_078 As String,  _
                    ByVal DPC_079 As String,  _
                    ByVal DPC_080 As String,  _
                    ByVal DPC_081 As String,  _
                    ByVal DPC_082 As String,  _
                    ByVal DPC_083 As String,  _
                    ByVal DPC_084 As String,  _
                    ByVal DPC_085 As String,  _
                    ByVal DPC_086 As String,  _
                    ByVal DPC_087 As String,  _
                    ByVal DPC_088 As String,  _
                    ByVal DPC_089 As String,  _
                    ByVal DPC_090 As String,  _
                    ByVal DPC_091 As String,  _
                    ByVal DPC_092 As String,  _
                    ByVal DPC_093 As String,  _
                    ByVal DPC_094 As String,  _
                    ByVal DPC_095 As String,  _
                    ByVal DPC_096 As String,  _
                    ByVal DPC_097 As String,  _
                    ByVal DPC_098 As String,  _
                    ByVal DPC_099 As String,  _
                    ByVal DPC_100 As String,  _
                    ByVal DATA_CAPTURE_DT As Global.System.Nullable(Of Date),  _
                    ByVal LASTUPDUSER_CD As String,  _
                    ByVal LASTUPD_DT As Global.System.Nullable(Of Date)) As Integer
            If (PATIENT_NO Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PATIENT_NO")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(PATIENT_NO,String)
            End If
            If (HSP_HISTORY_NO.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(HSP_HISTORY_NO.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(2).Value = CType(HSP_DT,Date)
            If (OUT_HSP_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(OUT_HSP_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (DEPT_CD Is Nothing) Then
                Throw New Global.System.ArgumentNullException("DEPT_CD")
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(DEPT_CD,String)
            End If
            If (MODEL_YEAR Is Nothing) Then
                Throw New Global.System.ArgumentNullException("MODEL_YEAR")
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(MODEL_YEAR,String)
            End If
            If (DPC_001 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(DPC_001,String)
            End If
            If (DPC_002 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(DPC_002,String)
            End If
            If (DPC_003 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(DPC_003,String)
            End If
            If (DPC_004 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(DPC_004,String)
            End If
            If (DPC_005 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(DPC_005,String)
            End If
            If (DPC_006 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(DPC_006,String)
            End If
            If (DPC_007 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(DPC_007,String)
            End If
            If (DPC_008 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(DPC_008,String)
            End If
            If (DPC_009 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(DPC_009,String)
            End If
            If (DPC_010 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(DPC_010,String)
            End If
            If (DPC_011 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(DPC_011,String)
            End If
            If (DPC_012 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(DPC_012,String)
            End If
            If (DPC_013 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(DPC_013,String)
            End If
            If (DPC_014 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(DPC_014,String)
            End If
            If (DPC_015 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(DPC_015,String)
            End If
            If (DPC_016 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(DPC_016,String)
            End If
            If (DPC_017 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(DPC_017,String)
            End If
            If (DPC_018 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(DPC_018,String)
            End If
            If (DPC_019 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(DPC_019,String)
            End If
            If (DPC_020 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(DPC_020,String)
            End If
            If (DPC_021 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(DPC_021,String)
            End If
            If (DPC_022 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(DPC_022,String)
            End If
            If (DPC_023 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(DPC_023,String)
            End If
            If (DPC_024 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(DPC_024,String)
            End If
            If (DPC_025 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(DPC_025,String)
            End If
            If (DPC_026 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(DPC_026,String)
            End If
            If (DPC_027 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(DPC_027,String)
            End If
            If (DPC_028 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(DPC_028,String)
            End If
            If (DPC_029 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(DPC_029,String)
            End If
            If (DPC_030 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(DPC_030,String)
            End If
            If (DPC_031 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(DPC_031,String)
            End If
            If (DPC_032 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(DPC_032,String)
            End If
            If (DPC_033 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(DPC_033,String)
            End If
            If (DPC_034 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(DPC_034,String)
            End If
            If (DPC_035 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(DPC_035,String)
            End If
            If (DPC_036 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(DPC_036,String)
            End If
            If (DPC_037 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(DPC_037,String)
            End If
            If (DPC_038 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(DPC_038,String)
            End If
            If (DPC_039 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(DPC_039,String)
            End If
            If (DPC_040 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(DPC_040,String)
            End If
            If (DPC_041 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(DPC_041,String)
            End If
            If (DPC_042 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(DPC_042,String)
            End If
            If (DPC_043 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(DPC_043,String)
            End If
            If (DPC_044 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(DPC_044,String)
            End If
            If (DPC_045 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(DPC_045,String)
            End If
            If (DPC_046 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(DPC_046,String)
            End If
            If (DPC_047 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(DPC_047,String)
            End If
            If (DPC_048 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(DPC_048,String)
            End If
            If (DPC_049 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(DPC_049,String)
            End If
            If (DPC_050 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(DPC_050,String)
            End If
            If (DPC_051 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(DPC_051,String)
            End If
            If (DPC_052 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(DPC_052,String)
            End If
            If (DPC_053 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(DPC_053,String)
            End If
            If (DPC_054 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(DPC_054,String)
            End If
            If (DPC_055 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(DPC_055,String)
            End If
            If (DPC_056 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(DPC_056,String)
            End If
            If (DPC_057 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(DPC_057,String)
            End If
            If (DPC_058 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(DPC_058,String)
            End If
            If (DPC_059 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(DPC_059,String)
            End If
            If (DPC_060 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(DPC_060,String)
            End If
            If (DPC_061 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(DPC_061,String)
            End If
            If (DPC_062 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(DPC_062,String)
            End If
            If (DPC_063 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(DPC_063,String)
            End If
            If (DPC_064 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(DPC_064,String)
            End If
            If (DPC_065 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(DPC_065,String)
            End If
            If (DPC_066 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(DPC_066,String)
            End If
            If (DPC_067 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(DPC_067,String)
            End If
            If (DPC_068 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(73).Value = CType(DPC_068,String)
            End If
            If (DPC_069 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(74).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(74).Value = CType(DPC_069,String)
            End If
            If (DPC_070 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(75).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(75).Value = CType(DPC_070,String)
            End If
            If (DPC_071 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(76).Value = CType(DPC_071,String)
            End If
            If (DPC_072 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(77).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(77).Value = CType(DPC_072,String)
            End If
            If (DPC_073 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(78).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(78).Value = CType(DPC_073,String)
            End If
            If (DPC_074 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(79).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(79).Value = CType(DPC_074,String)
            End If
            If (DPC_075 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(80).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(80).Value = CType(DPC_075,String)
            End If
            If (DPC_076 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(81).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(81).Value = CType(DPC_076,String)
            End If
            If (DPC_077 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(82).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(82).Value = CType(DPC_077,String)
            End If
            If (DPC_078 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(83).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(83).Value = CType(DPC_078,String)
            End If
            If (DPC_079 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(84).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(84).Value = CType(DPC_079,String)
            End If
            If (DPC_080 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(85).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(85).Value = CType(DPC_080,String)
            End If
            If (DPC_081 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(86).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(86).Value = CType(DPC_081,String)
            End If
            If (DPC_082 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(87).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(87).Value = CType(DPC_082,String)
            End If
            If (DPC_083 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(88).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(88).Value = CType(DPC_083,String)
            End If
            If (DPC_084 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(89).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(89).Value = CType(DPC_084,String)
            End If
            If (DPC_085 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(90).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(90).Value = CType(DPC_085,String)
            End If
            If (DPC_086 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(91).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(91).Value = CType(DPC_086,String)
            End If
            If (DPC_087 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(92).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(92).Value = CType(DPC_087,String)
            End If
            If (DPC_088 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(93).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(93).Value = CType(DPC_088,String)
            End If
            If (DPC_089 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(94).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(94).Value = CType(DPC_089,String)
            End If
            If (DPC_090 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(95).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(95).Value = CType(DPC_090,String)
            End If
            If (DPC_091 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(96).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(96).Value = CType(DPC_091,String)
            End If
            If (DPC_092 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(97).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(97).Value = CType(DPC_092,String)
            End If
            If (DPC_093 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(98).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(98).Value = CType(DPC_093,String)
            End If
            If (DPC_094 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(99).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(99).Value = CType(DPC_094,String)
            End If
            If (DPC_095 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(100).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(100).Value = CType(DPC_095,String)
            End If
            If (DPC_096 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(101).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(101).Value = CType(DPC_096,String)
            End If
            If (DPC_097 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(102).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(102).Value = CType(DPC_097,String)
            End If
            If (DPC_098 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(103).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(103).Value = CType(DPC_098,String)
            End If
            If (DPC_099 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(104).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(104).Value = CType(DPC_099,String)
            End If
            If (DPC_100 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(105).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(105).Value = CType(DPC_100,String)
            End If
            If (DATA_CAPTURE_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(106).Value = CType(DATA_CAPTURE_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(106).Value = Global.System.DBNull.Value
            End If
            If (LASTUPDUSER_CD Is Nothing) Then
                Throw New Global.System.ArgumentNullException("LASTUPDUSER_CD")
            Else
                Me.Adapter.InsertCommand.Parameters(107).Value = CType(LASTUPDUSER_CD,String)
            End If
            If (LASTUPD_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(108).Value = CType(LASTUPD_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(108).Value = Global.System.DBNull.Value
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
