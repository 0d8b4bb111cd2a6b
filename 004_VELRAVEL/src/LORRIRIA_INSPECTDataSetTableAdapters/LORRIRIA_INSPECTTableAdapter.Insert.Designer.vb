Namespace LORRIRIA_INSPECTDataSetTableAdapters
    
    Partial Public Class LORRIRIA_INSPECTTableAdapter
        Inherits Common.TableAdapterBase(Of LORRIRIA_INSPECTDataSet.LORRIRIA_INSPECTDataTable)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert( _
                    ByVal PATIENT_NO As String,  _
                    ByVal HSP_HISTORY_NO As Integer,  _
                    ByVal CH_NO As Integer,  _
                    ByVal INSPECT1_DT As Global.System.Nullable(Of Date),  _
                    ByVal INSPECT2_DT As Global.System.Nullable(Of Date),  _
                    ByVal INSPECT3_DT As Global.System.Nullable(Of Date),  _
                    ByVal INSPECT001_1 As String,  _
                    ByVal INSPECT001_2 As String,  _
                    ByVal INSPECT001_3 As String,  _
                    ByVal DOCTOR001_CD As String,  _
                    ByVal INSPECT002_1 As String,  _
                    ByVal INSPECT002_2 As String,  _
                    ByVal INSPECT002_3 As String,  _
                    ByVal DOCTOR002_CD As String,  _
                    ByVal INSPECT003_1 As String,  _
                    ByVal INSPECT003_2 As String,  _
                    ByVal INSPECT003_3 As String,  _
                    ByVal DOCTOR003_CD As String,  _
                    ByVal INSPECT004_1 As String,  _
                    ByVal INSPECT004_2 As String,  _
                    ByVal INSPECT004_3 As String,  _
                    ByVal DOCTOR004_CD As String,  _
                    ByVal INSPECT005_1 As String,  _
                    ByVal INSPECT005_2 As String,  _
                    ByVal INSPECT005_3 As String,  _
                    ByVal DOCTOR005_CD As String,  _
                    ByVal INSPECT006_1 As String,  _
                    ByVal INSPECT006_2 As String,  _
                    ByVal INSPECT006_3 As String,  _
                    ByVal DOCTOR006_CD As String,  _
                    ByVal INSPECT007_1 As String,  _
                    ByVal INSPECT007_2 As String,  _
                    ByVal INSPECT007_3 As String,  _
                    ByVal DOCTOR007_CD As String,  _
                    ByVal INSPECT008_1 As String,  _
                    ByVal INSPECT008_2 As String,  _
                    ByVal INSPECT008_3 As String,  _
                    ByVal DOCTOR008_CD As String,  _
                    ByVal INSPECT009_1 As String,  _
                    ByVal INSPECT009_2 As String,  _
                    ByVal INSPECT009_3 As String,  _
                    ByVal DOCTOR009_CD As String,  _
                    ByVal INSPECT010_1 As String,  _
                    ByVal INSPECT010_2 As String,  _
                    ByVal INSPECT010_3 As String,  _
                    ByVal DOCTOR010_CD As String,  _
                    ByVal INSPECT011_1 As String,  _
                    ByVal INSPECT011_2 As String,  _
                    ByVal INSPECT011_3 As String,  _
                    ByVal DOCTOR011_CD As String,  _
                    ByVal INSPECT012_1 As String,  _
                    ByVal INSPECT012_2 As String,  _
                    ByVal INSPECT012_3 As String,  _
                    ByVal DOCTOR012_CD As String,  _
                    ByVal INSPECT013_1 As String,  _
                    ByVal INSPECT013_2 As String,  _
                    ByVal INSPECT013_3 As String,  _
                    ByVal DOCTOR013_CD As String,  _
                    ByVal INSPECT014_1 As String,  _
                    ByVal INSPECT014_2 As String,  _
                    ByVal INSPECT014_3 As String,  _
                    ByVal DOCTOR014_CD As String,  _
                    ByVal INSPECT015_1 As String,  _
                    ByVal INSPECT015_2 As String,  _
                    ByVal INSPECT015_3 As String,  _
                    ByVal DOCTOR015_CD As String,  _
                    ByVal INSPECT016_1 As String,  _
                    ByVal INSPECT016_2 As String,  _
                    ByVal INSPECT016_3 As String,  _
                    ByVal DOCTOR016_CD As String,  _
                    ByVal INSPECT017_1 As String,  _
                    ByVal INSPECT017_2 As String,  _
                    ByVal INSPECT017_3 As String,  _
                    ByVal DOCTOR017_CD As String,  _
                    ByVal INSPECT018_1 As String,  _
                    ByVal INSPECT018_2 As String,  _
                    ByVal INSPECT018_3 As String,  _
                    ByVal DOCTOR018_CD As String,  _
                    ByVal INSPECT019_1 As String,  _
                    ByVal INSPECT019_2 As String,  _
                    ByVal INSPECT019_3 As String,  _
                    ByVal DOCTOR019_CD As String,  _
                    ByVal INSPECT020_1 As String,  _
                    ByVal INSPECT020_2 As String,  _
                    ByVal INSPECT020_3 As String,  _
                    ByVal DOCTOR020_CD As String,  _
                    ByVal INSPECT021_1 As String,  _
                    ByVal INSPECT021_2 As String,  _
                    ByVal INSPECT021_3 As String,  _
                    ByVal DOCTOR021_CD As String,  _
                    ByVal INSPECT022_1 As String,  _
                    ByVal INSPECT022_2 As String,  _
                    ByVal INSPECT022_3 As String,  _
                    ByVal DOCTOR022_CD As String,  _
                    ByVal INSPECT023_1 As String,  _
                    ByVal INSPECT023_2 As String,  _
                    ByVal INSPECT023_3 As String,  _
                    ByVal DOCTOR023_CD As String,  _
                    ByVal INSPECT024_1 As String,  _
                    ByVal INSPECT024_2 As String,  _
                    ByVal INSPECT024_3 As String,  _
                    ByVal DOCTOR024_CD As String,  _
                    ByVal INSPECT025_1 As String,  _
                    ByVal INSPECT025_2 As String,  _
                    ByVal INSPECT025_3 As String,  _
                    ByVal DOCTOR025_CD As String,  _
                    ByVal INSPECT026_1 As String,  _
                    ByVal INSPECT026_2 As String,  _
                    ByVal INSPECT026_3 As String,  _
                    ByVal DOCTOR026_CD As String,  _
                    ByVal INSPECT027_1 As String,  _
                    ByVal INSPECT027_2 As String,  _
                    ByVal INSPECT027_3 As String,  _
                    ByVal DOCTOR027_CD As String,  _
                    ByVal INSPECT028_1 As String,  _
                    ByVal INSPECT028_2 As String,  _
                    ByVal INSPECT028_3 As String,  _
                    ByVal DOCTOR028_CD As String,  _
                    ByVal INSPECT029_1 As String,  _
                    ByVal INSPECT029_2 As String,  _
                    ByVal INSPECT029_3 As String,  _
                    ByVal DOCTOR029_CD As String,  _
                    ByVal INSPECT030_1 As String,  _
                    ByVal INSPECT030_2 As String,  _
                    ByVal INSPECT030_3 As String,  _
                    ByVal DOCTOR030_CD As String,  _
                    ByVal INSPECT031_1 As String,  _
                    ByVal INSPECT031_2 As String,  _
                    ByVal INSPECT031_3 As String,  _
                    ByVal DOCTOR031_CD As String,  _
                    ByVal INSPECT032_1 As String,  _
                    ByVal INSPECT032_2 As String,  _
                    ByVal INSPECT032_3 As String,  _
                    ByVal DOCTOR032_CD As String,  _
                    ByVal INSPECT033_1 As String,  _
                    ByVal INSPECT033_2 As String,  _
                    ByVal INSPECT033_3 As String,  _
                    ByVal DOCTOR033_CD As String,  _
                    ByVal INSPECT034_1 As String,  _
                    ByVal INSPECT034_2 As String,  _
                    ByVal INSPECT034_3 As String,  _
                    ByVal DOCTOR034_CD As String,  _
                    ByVal INSPECT035_1 As String,  _
                    ByVal INSPECT035_2 As String,  _
                    ByVal INSPECT035_3 As String,  _
                    ByVal DOCTOR035_CD As String,  _
                    ByVal INSPECT036_1 As String,  _
                    ByVal INSPECT036_2 As String,  _
                    ByVal INSPECT036_3 As String,  _
                    ByVal DOCTOR036_CD As String,  _
                    ByVal INSPECT037_1 As String,  _
                    ByVal INSPECT037_2 As String,  _
                    ByVal INSPECT037_3 As String,  _
                    ByVal DOCTOR037_CD As String,  _
                    ByVal INSPECT038_1 As String,  _
                    ByVal INSPECT038_2 As String,  _
                    ByVal INSPECT038_3 As String,  _
                    ByVal DOCTOR038_CD As String,  _
                    ByVal INSPECT039_1 As String,  _
                    ByVal INSPECT039_2 As String,  _
                    ByVal INSPECT039_3 As String,  _
                    ByVal DOCTOR039_CD As String,  _
                    ByVal INSPECT040_1 As String,  _
                    ByVal INSPECT040_2 As String,  _
                    ByVal INSPECT040_3 As String,  _
                    ByVal DOCTOR040_CD As String,  _
                    ByVal AUDITOR_CD As String,  _
                    ByVal FINISHING_FLG As Global.System.Nullable(Of Integer),  _
                    ByVal INSPECT_FINISHING_DT As Global.System.Nullable(Of Date),  _
                    ByVal LASTUPDUSER_CD As String,  _
                    ByVal LASTUPD_DT As Global.System.Nullable(Of Date)) As Integer
            If (PATIENT_NO Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PATIENT_NO")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(PATIENT_NO,String)
            End If
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(HSP_HISTORY_NO,Integer)
            Me.Adapter.InsertCommand.Parameters(2).Value = CType(CH_NO,Integer)
            If (INSPECT1_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(INSPECT1_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (INSPECT2_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(INSPECT2_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (INSPECT3_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(INSPECT3_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (INSPECT001_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(INSPECT001_1,String)
            End If
            If (INSPECT001_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(INSPECT001_2,String)
            End If
            If (INSPECT001_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(INSPECT001_3,String)
            End If
            If (DOCTOR001_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(DOCTOR001_CD,String)
            End If
            If (INSPECT002_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(INSPECT002_1,String)
            End If
            If (INSPECT002_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(INSPECT002_2,String)
            End If
            If (INSPECT002_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(INSPECT002_3,String)
            End If
            If (DOCTOR002_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(DOCTOR002_CD,String)
            End If
            If (INSPECT003_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(INSPECT003_1,String)
            End If
            If (INSPECT003_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(INSPECT003_2,String)
            End If
            If (INSPECT003_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(INSPECT003_3,String)
            End If
            If (DOCTOR003_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(DOCTOR003_CD,String)
            End If
            If (INSPECT004_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(INSPECT004_1,String)
            End If
            If (INSPECT004_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(INSPECT004_2,String)
            End If
            If (INSPECT004_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(INSPECT004_3,String)
            End If
            If (DOCTOR004_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(DOCTOR004_CD,String)
            End If
            If (INSPECT005_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(INSPECT005_1,String)
            End If
            If (INSPECT005_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(INSPECT005_2,String)
            End If
            If (INSPECT005_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(INSPECT005_3,String)
            End If
            If (DOCTOR005_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(DOCTOR005_CD,String)
            End If
            If (INSPECT006_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(INSPECT006_1,String)
            End If
            If (INSPECT006_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(INSPECT006_2,String)
            End If
            If (INSPECT006_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(INSPECT006_3,String)
            End If
            If (DOCTOR006_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(DOCTOR006_CD,String)
            End If
            If (INSPECT007_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(INSPECT007_1,String)
            End If
            If (INSPECT007_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(INSPECT007_2,String)
            End If
            If (INSPECT007_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(INSPECT007_3,String)
            End If
            If (DOCTOR007_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(DOCTOR007_CD,String)
            End If
            If (INSPECT008_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(INSPECT008_1,String)
            End If
            If (INSPECT008_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(INSPECT008_2,String)
            End If
            If (INSPECT008_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(INSPECT008_3,String)
            End If
            If (DOCTOR008_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(DOCTOR008_CD,String)
            End If
            If (INSPECT009_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(INSPECT009_1,String)
            End If
            If (INSPECT009_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(INSPECT009_2,String)
            End If
            If (INSPECT009_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(INSPECT009_3,String)
            End If
            If (DOCTOR009_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(DOCTOR009_CD,String)
            End If
            If (INSPECT010_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(INSPECT010_1,String)
            End If
            If (INSPECT010_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(INSPECT010_2,String)
            End If
            If (INSPECT010_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(INSPECT010_3,String)
            End If
            If (DOCTOR010_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(DOCTOR010_CD,String)
            End If
            If (INSPECT011_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(INSPECT011_1,String)
            End If
            If (INSPECT011_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(INSPECT011_2,String)
            End If
            If (INSPECT011_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(INSPECT011_3,String)
            End If
            If (DOCTOR011_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(DOCTOR011_CD,String)
            End If
            If (INSPECT012_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(INSPECT012_1,String)
            End If
            If (INSPECT012_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(INSPECT012_2,String)
            End If
            If (INSPECT012_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(INSPECT012_3,String)
            End If
            If (DOCTOR012_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(DOCTOR012_CD,String)
            End If
            If (INSPECT013_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(INSPECT013_1,String)
            End If
            If (INSPECT013_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(INSPECT013_2,String)
            End If
            If (INSPECT013_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(INSPECT013_3,String)
            End If
            If (DOCTOR013_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(DOCTOR013_CD,String)
            End If
            If (INSPECT014_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(INSPECT014_1,String)
            End If
            If (INSPECT014_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(INSPECT014_2,String)
            End If
            If (INSPECT014_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(INSPECT014_3,String)
            End If
            If (DOCTOR014_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(DOCTOR014_CD,String)
            End If
            If (INSPECT015_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(INSPECT015_1,String)
            End If
            If (INSPECT015_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(INSPECT015_2,String)
            End If
            If (INSPECT015_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(INSPECT015_3,String)
            End If
            If (DOCTOR015_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(DOCTOR015_CD,String)
            End If
            If (INSPECT016_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(INSPECT016_1,String)
            End If
            If (INSPECT016_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(INSPECT016_2,String)
            End If
            If (INSPECT016_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(INSPECT016_3,String)
            End If
            If (DOCTOR016_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(DOCTOR016_CD,String)
            End If
            If (INSPECT017_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(INSPECT017_1,String)
            End If
            If (INSPECT017_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(INSPECT017_2,String)
            End If
            If (INSPECT017_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(INSPECT017_3,String)
            End If
            If (DOCTOR017_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(73).Value = CType(DOCTOR017_CD,String)
            End If
            If (INSPECT018_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(74).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(74).Value = CType(INSPECT018_1,String)
            End If
            If (INSPECT018_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(75).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(75).Value = CType(INSPECT018_2,String)
            End If
            If (INSPECT018_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(76).Value = CType(INSPECT018_3,String)
            End If
            If (DOCTOR018_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(77).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(77).Value = CType(DOCTOR018_CD,String)
            End If
            If (INSPECT019_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(78).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(78).Value = CType(INSPECT019_1,String)
            End If
            If (INSPECT019_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(79).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(79).Value = CType(INSPECT019_2,String)
            End If
            If (INSPECT019_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(80).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(80).Value = CType(INSPECT019_3,String)
            End If
            If (DOCTOR019_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(81).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(81).Value = CType(DOCTOR019_CD,String)
            End If
            If (INSPECT020_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(82).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(82).Value = CType(INSPECT020_1,String)
            End If
            If (INSPECT020_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(83).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(83).Value = CType(INSPECT020_2,String)
            End If
            If (INSPECT020_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(84).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(84).Value = CType(INSPECT020_3,String)
            End If
            If (DOCTOR020_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(85).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(85).Value = CType(DOCTOR020_CD,String)
            End If
            If (INSPECT021_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(86).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(86).Value = CType(INSPECT021_1,String)
            End If
            If (INSPECT021_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(87).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(87).Value = CType(INSPECT021_2,String)
            End If
            If (INSPECT021_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(88).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(88).Value = CType(INSPECT021_3,String)
            End If
            If (DOCTOR021_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(89).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(89).Value = CType(DOCTOR021_CD,String)
            End If
            If (INSPECT022_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(90).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(90).Value = CType(INSPECT022_1,String)
            End If
            If (INSPECT022_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(91).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(91).Value = CType(INSPECT022_2,String)
            End If
            If (INSPECT022_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(92).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(92).Value = CType(INSPECT022_3,String)
            End If
            If (DOCTOR022_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(93).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(93).Value = CType(DOCTOR022_CD,String)
            End If
            If (INSPECT023_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(94).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(94).Value = CType(INSPECT023_1,String)
            End If
            If (INSPECT023_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(95).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(95).Value = CType(INSPECT023_2,String)
            End If
            If (INSPECT023_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(96).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(96).Value = CType(INSPECT023_3,String)
            End If
            If (DOCTOR023_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(97).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(97).Value = CType(DOCTOR023_CD,String)
            End If
            If (INSPECT024_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(98).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(98).Value = CType(INSPECT024_1,String)
            End If
            If (INSPECT024_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(99).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(99).Value = CType(INSPECT024_2,String)
            End If
            If (INSPECT024_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(100).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(100).Value = CType(INSPECT024_3,String)
            End If
            If (DOCTOR024_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(101).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(101).Value = CType(DOCTOR024_CD,String)
            End If
            If (INSPECT025_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(102).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(102).Value = CType(INSPECT025_1,String)
            End If
            If (INSPECT025_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(103).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(103).Value = CType(INSPECT025_2,String)
            End If
            If (INSPECT025_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(104).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(104).Value = CType(INSPECT025_3,String)
            End If
            If (DOCTOR025_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(105).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(105).Value = CType(DOCTOR025_CD,String)
            End If
            If (INSPECT026_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(106).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(106).Value = CType(INSPECT026_1,String)
            End If
            If (INSPECT026_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(107).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(107).Value = CType(INSPECT026_2,String)
            End If
            If (INSPECT026_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(108).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(108).Value = CType(INSPECT026_3,String)
            End If
            If (DOCTOR026_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(109).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(109).Value = CType(DOCTOR026_CD,String)
            End If
            If (INSPECT027_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(110).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(110).Value = CType(INSPECT027_1,String)
            End If
            If (INSPECT027_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(111).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(111).Value = CType(INSPECT027_2,String)
            End If
            If (INSPECT027_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(112).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(112).Value = CType(INSPECT027_3,String)
            End If
            If (DOCTOR027_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(113).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(113).Value = CType(DOCTOR027_CD,String)
            End If
            If (INSPECT028_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(114).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(114).Value = CType(INSPECT028_1,String)
            End If
            If (INSPECT028_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(115).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(115).Value = CType(INSPECT028_2,String)
            End If
            If (INSPECT028_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(116).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(116).Value = CType(INSPECT028_3,String)
            End If
            If (DOCTOR028_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(117).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(117).Value = CType(DOCTOR028_CD,String)
            End If
            If (INSPECT029_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(118).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(118).Value = CType(INSPECT029_1,String)
            End If
            If (INSPECT029_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(119).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(119).Value = CType(INSPECT029_2,String)
            End If
            If (INSPECT029_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(120).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(120).Value = CType(INSPECT029_3,String)
            End If
            If (DOCTOR029_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(121).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(121).Value = CType(DOCTOR029_CD,String)
            End If
            If (INSPECT030_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(122).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(122).Value = CType(INSPECT030_1,String)
            End If
            If (INSPECT030_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(123).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(123).Value = CType(INSPECT030_2,String)
            End If
            If (INSPECT030_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(124).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(124).Value = CType(INSPECT030_3,String)
            End If
            If (DOCTOR030_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(125).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(125).Value = CType(DOCTOR030_CD,String)
            End If
            If (INSPECT031_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(126).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(126).Value = CType(INSPECT031_1,String)
            End If
            If (INSPECT031_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(127).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(127).Value = CType(INSPECT031_2,String)
            End If
            If (INSPECT031_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(128).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(128).Value = CType(INSPECT031_3,String)
            End If
            If (DOCTOR031_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(129).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(129).Value = CType(DOCTOR031_CD,String)
            End If
            If (INSPECT032_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(130).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(130).Value = CType(INSPECT032_1,String)
            End If
            If (INSPECT032_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(131).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(131).Value = CType(INSPECT032_2,String)
            End If
            If (INSPECT032_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(132).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(132).Value = CType(INSPECT032_3,String)
            End If
            If (DOCTOR032_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(133).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(133).Value = CType(DOCTOR032_CD,String)
            End If
            If (INSPECT033_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(134).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(134).Value = CType(INSPECT033_1,String)
            End If
            If (INSPECT033_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(135).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(135).Value = CType(INSPECT033_2,String)
            End If
            If (INSPECT033_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(136).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(136).Value = CType(INSPECT033_3,String)
            End If
            If (DOCTOR033_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(137).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(137).Value = CType(DOCTOR033_CD,String)
            End If
            If (INSPECT034_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(138).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(138).Value = CType(INSPECT034_1,String)
            End If
            If (INSPECT034_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(139).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(139).Value = CType(INSPECT034_2,String)
            End If
            If (INSPECT034_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(140).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(140).Value = CType(INSPECT034_3,String)
            End If
            If (DOCTOR034_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(141).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(141).Value = CType(DOCTOR034_CD,String)
            End If
            If (INSPECT035_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(142).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(142).Value = CType(INSPECT035_1,String)
            End If
            If (INSPECT035_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(143).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(143).Value = CType(INSPECT035_2,String)
            End If
            If (INSPECT035_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(144).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(144).Value = CType(INSPECT035_3,String)
            End If
            If (DOCTOR035_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(145).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(145).Value = CType(DOCTOR035_CD,String)
            End If
            If (INSPECT036_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(146).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(146).Value = CType(INSPECT036_1,String)
            End If
            If (INSPECT036_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(147).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(147).Value = CType(INSPECT036_2,String)
            End If
            If (INSPECT036_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(148).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(148).Value = CType(INSPECT036_3,String)
            End If
            If (DOCTOR036_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(149).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(149).Value = CType(DOCTOR036_CD,String)
            End If
            If (INSPECT037_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(150).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(150).Value = CType(INSPECT037_1,String)
            End If
            If (INSPECT037_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(151).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(151).Value = CType(INSPECT037_2,String)
            End If
            If (INSPECT037_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(152).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(152).Value = CType(INSPECT037_3,String)
            End If
            If (DOCTOR037_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(153).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(153).Value = CType(DOCTOR037_CD,String)
            End If
            If (INSPECT038_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(154).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(154).Value = CType(INSPECT038_1,String)
            End If
            If (INSPECT038_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(155).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(155).Value = CType(INSPECT038_2,String)
            End If
            If (INSPECT038_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(156).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(156).Value = CType(INSPECT038_3,String)
            End If
            If (DOCTOR038_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(157).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(157).Value = CType(DOCTOR038_CD,String)
            End If
            If (INSPECT039_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(158).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(158).Value = CType(INSPECT039_1,String)
            End If
            If (INSPECT039_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(159).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(159).Value = CType(INSPECT039_2,String)
            End If
            If (INSPECT039_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(160).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(160).Value = CType(INSPECT039_3,String)
            End If
            If (DOCTOR039_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(161).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(161).Value = CType(DOCTOR039_CD,String)
            End If
            If (INSPECT040_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(162).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(162).Value = CType(INSPECT040_1,String)
            End If
            If (INSPECT040_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(163).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(163).Value = CType(INSPECT040_2,String)
            End If
            If (INSPECT040_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(164).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(164).Value = CType(INSPECT040_3,String)
            End If
            If (DOCTOR040_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(165).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(165).Value = CType(DOCTOR040_CD,String)
            End If
            If (AUDITOR_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(166).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(166).Value = CType(AUDITOR_CD,String)
            End If
            If (FINISHING_FLG.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(167).Value = CType(FINISHING_FLG.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(167).Value = Global.System.DBNull.Value
            End If
            If (INSPECT_FINISHING_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(168).Value = CType(INSPECT_FINISHING_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(168).Value = Global.System.DBNull.Value
            End If
            If (LASTUPDUSER_CD Is Nothing) Then
                Throw New Global.System.ArgumentNullException("LASTUPDUSER_CD")
            Else
                Me.Adapter.InsertCommand.Parameters(169).Value = CType(LASTUPDUSER_CD,String)
            End If
            If (LASTUPD_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(170).Value = CType(LASTUPD_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(170).Value = Global.System.DBNull.Value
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
