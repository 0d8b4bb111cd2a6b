Option Strict Off
Option Explicit On

Namespace LORRIRIA_INSPECTDataSetTableAdapters
    
    Partial Public Class LORRIRIA_INSPECTTableAdapter
        Inherits Common.TableAdapterBase(Of LORRIRIA_INSPECTDataSet.LORRIRIA_INSPECTDataTable)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal Original_PATIENT_NO As String, ByVal Original_HSP_HISTORY_NO As Integer, ByVal Original_CH_NO As Integer, ByVal Original_INSPECT1_DT As Global.System.Nullable(Of Date), ByVal Original_INSPECT2_DT As Global.System.Nullable(Of Date), ByVal Original_INSPECT3_DT As Global.System.Nullable(Of Date), ByVal Original_INSPECT001_1 As String, ByVal Original_INSPECT001_2 As String, ByVal Original_INSPECT001_3 As String, ByVal Original_DOCTOR001_CD As String, ByVal Original_INSPECT002_1 As String, ByVal Original_INSPECT002_2 As String, ByVal Original_INSPECT002_3 As String, ByVal Original_DOCTOR002_CD As String, ByVal Original_INSPECT003_1 As String, ByVal Original_INSPECT003_2 As String, ByVal Original_INSPECT003_3 As String, ByVal Original_DOCTOR003_CD As String, ByVal Original_INSPECT004_1 As String, ByVal Original_INSPECT004_2 As String, ByVal Original_INSPECT004_3 As String, ByVal Original_DOCTOR004_CD As String, ByVal Original_INSPECT005_1 As String, ByVal Original_INSPECT005_2 As String, ByVal Original_INSPECT005_3 As String, ByVal Original_DOCTOR005_CD As String, ByVal Original_INSPECT006_1 As String, ByVal Original_INSPECT006_2 As String, ByVal Original_INSPECT006_3 As String, ByVal Original_DOCTOR006_CD As String, ByVal Original_INSPECT007_1 As String, ByVal Original_INSPECT007_2 As String, ByVal Original_INSPECT007_3 As String, ByVal Original_DOCTOR007_CD As String, ByVal Original_INSPECT008_1 As String, ByVal Original_INSPECT008_2 As String, ByVal Original_INSPECT008_3 As String, ByVal Original_DOCTOR008_CD As String, ByVal Original_INSPECT009_1 As String, ByVal Original_INSPECT009_2 As String, ByVal Original_INSPECT009_3 As String, ByVal Original_DOCTOR009_CD As String, ByVal Original_INSPECT010_1 As String, ByVal Original_INSPECT010_2 As String, ByVal Original_INSPECT010_3 As String, ByVal Original_DOCTOR010_CD As String, ByVal Original_INSPECT011_1 As String, ByVal Original_INSPECT011_2 As String, ByVal Original_INSPECT011_3 As String, ByVal Original_DOCTOR011_CD As String, ByVal Original_INSPECT012_1 As String, ByVal Original_INSPECT012_2 As String, ByVal Original_INSPECT012_3 As String, ByVal Original_DOCTOR012_CD As String, ByVal Original_INSPECT013_1 As String, ByVal Original_INSPECT013_2 As String, ByVal Original_INSPECT013_3 As String, ByVal Original_DOCTOR013_CD As String, ByVal Original_INSPECT014_1 As String, ByVal Original_INSPECT014_2 As String, ByVal Original_INSPECT014_3 As String, ByVal Original_DOCTOR014_CD As String, ByVal Original_INSPECT015_1 As String, ByVal Original_INSPECT015_2 As String, ByVal Original_INSPECT015_3 As String, ByVal Original_DOCTOR015_CD As String, ByVal Original_INSPECT016_1 As String, ByVal Original_INSPECT016_2 As String, ByVal Original_INSPECT016_3 As String, ByVal Original_DOCTOR016_CD As String, ByVal Original_INSPECT017_1 As String, ByVal Original_INSPECT017_2 As String, ByVal Original_INSPECT017_3 As String, ByVal Original_DOCTOR017_CD As String, ByVal Original_INSPECT018_1 As String, ByVal Original_INSPECT018_2 As String, ByVal Original_INSPECT018_3 As String, ByVal Original_DOCTOR018_CD As String, ByVal Original_INSPECT019_1 As String, ByVal Original_INSPECT019_2 As String, ByVal Original_INSPECT019_3 As String, ByVal Original_DOCTOR019_CD As String, ByVal Original_INSPECT020_1 As String, ByVal Original_INSPECT020_2 As String, ByVal Original_INSPECT020_3 As String, ByVal Original_DOCTOR020_CD As String, ByVal Original_INSPECT021_1 As String, ByVal Original_INSPECT021_2 As String, ByVal Original_INSPECT021_3 As String, ByVal Original_DOCTOR021_CD As String, ByVal Original_INSPECT022_1 As String, ByVal Original_INSPECT022_2 As String, ByVal Original_INSPECT022_3 As String, ByVal Original_DOCTOR022_CD As String, ByVal Original_INSPECT023_1 As String, ByVal Original_INSPECT023_2 As String, ByVal Original_INSPECT023_3 As String, ByVal Original_DOCTOR023_CD As String, ByVal Original_INSPECT024_1 As String, ByVal Original_INSPECT024_2 As String, ByVal Original_INSPECT024_3 As String, ByVal Original_DOCTOR024_CD As String, ByVal Original_INSPECT025_1 As String, ByVal Original_INSPECT025_2 As String, ByVal Original_INSPECT025_3 As String, ByVal Original_DOCTOR025_CD As String, ByVal Original_INSPECT026_1 As String, ByVal Original_INSPECT026_2 As String, ByVal Original_INSPECT026_3 As String, ByVal Original_DOCTOR026_CD As String, ByVal Original_INSPECT027_1 As String, ByVal Original_INSPECT027_2 As String, ByVal Original_INSPECT027_3 As String, ByVal Original_DOCTOR027_CD As String, ByVal Original_INSPECT028_1 As String, ByVal Original_INSPECT028_2 As String, ByVal Original_INSPECT028_3 As String, ByVal Original_DOCTOR028_CD As String, ByVal Original_INSPECT029_1 As String, ByVal Original_INSPECT029_2 As String, ByVal Original_INSPECT029_3 As String, ByVal Original_DOCTOR029_CD As String, ByVal Original_INSPECT030_1 As String, ByVal Original_INSPECT030_2 As String, ByVal Original_INSPECT030_3 As String, ByVal Original_DOCTOR030_CD As String, ByVal Original_INSPECT031_1 As String, ByVal Original_INSPECT031_2 As String, ByVal Original_INSPECT031_3 As String, ByVal Original_DOCTOR031_CD As String, ByVal Original_INSPECT032_1 As String, ByVal Original_INSPECT032_2 As String, ByVal Original_INSPECT032_3 As String, ByVal Original_DOCTOR032_CD As String, ByVal Original_INSPECT033_1 As String, ByVal Original_INSPECT033_2 As String, ByVal Original_INSPECT033_3 As String, ByVal Original_DOCTOR033_CD As String, ByVal Original_INSPECT034_1 As String, ByVal Original_INSPECT034_2 As String, ByVal Original_INSPECT034_3 As String, ByVal Original_DOCTOR034_CD As String, ByVal Original_INSPECT035_1 As String, ByVal Original_INSPECT035_2 As String, ByVal Original_INSPECT035_3 As String, ByVal Original_DOCTOR035_CD As String, ByVal Original_INSPECT036_1 As String, ByVal Original_INSPECT036_2 As String, ByVal Original_INSPECT036_3 As String, ByVal Original_DOCTOR036_CD As String, ByVal Original_INSPECT037_1 As String, ByVal Original_INSPECT037_2 As String, ByVal Original_INSPECT037_3 As String, ByVal Original_DOCTOR037_CD As String, ByVal Original_INSPECT038_1 As String, ByVal Original_INSPECT038_2 As String, ByVal Original_INSPECT038_3 As String, ByVal Original_DOCTOR038_CD As String, ByVal Original_INSPECT039_1 As String, ByVal Original_INSPECT039_2 As String, ByVal Original_INSPECT039_3 As String, ByVal Original_DOCTOR039_CD As String, ByVal Original_INSPECT040_1 As String, ByVal Original_INSPECT040_2 As String, ByVal Original_INSPECT040_3 As String, ByVal Original_DOCTOR040_CD As String, ByVal Original_AUDITOR_CD As String, ByVal Original_FINISHING_FLG As Global.System.Nullable(Of Integer), ByVal Original_INSPECT_FINISHING_DT As Global.System.Nullable(Of Date), ByVal Original_LASTUPDUSER_CD As String, ByVal Original_LASTUPD_DT As Global.System.Nullable(Of Date)) As Integer
            If (Original_PATIENT_NO Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_PATIENT_NO")
            Else
                Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_PATIENT_NO,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_HSP_HISTORY_NO,Integer)
            Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_CH_NO,Integer)
            If (Original_INSPECT1_DT.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_INSPECT1_DT.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (Original_INSPECT2_DT.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_INSPECT2_DT.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (Original_INSPECT3_DT.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_INSPECT3_DT.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (Original_INSPECT001_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_INSPECT001_1,String)
            End If
            If (Original_INSPECT001_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_INSPECT001_2,String)
            End If
            If (Original_INSPECT001_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(Original_INSPECT001_3,String)
            End If
            If (Original_DOCTOR001_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(16).Value = CType(Original_DOCTOR001_CD,String)
            End If
            If (Original_INSPECT002_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(18).Value = CType(Original_INSPECT002_1,String)
            End If
            If (Original_INSPECT002_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(19).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(19).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(20).Value = CType(Original_INSPECT002_2,String)
            End If
            If (Original_INSPECT002_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(21).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(21).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(22).Value = CType(Original_INSPECT002_3,String)
            End If
            If (Original_DOCTOR002_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(23).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(23).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(24).Value = CType(Original_DOCTOR002_CD,String)
            End If
            If (Original_INSPECT003_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(25).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(25).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(26).Value = CType(Original_INSPECT003_1,String)
            End If
            If (Original_INSPECT003_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(27).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(27).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(28).Value = CType(Original_INSPECT003_2,String)
            End If
            If (Original_INSPECT003_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(29).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(29).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(30).Value = CType(Original_INSPECT003_3,String)
            End If
            If (Original_DOCTOR003_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(31).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(31).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(32).Value = CType(Original_DOCTOR003_CD,String)
            End If
            If (Original_INSPECT004_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(33).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(33).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(34).Value = CType(Original_INSPECT004_1,String)
            End If
            If (Original_INSPECT004_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(35).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(35).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(36).Value = CType(Original_INSPECT004_2,String)
            End If
            If (Original_INSPECT004_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(37).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(37).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(38).Value = CType(Original_INSPECT004_3,String)
            End If
            If (Original_DOCTOR004_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(39).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(39).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(40).Value = CType(Original_DOCTOR004_CD,String)
            End If
            If (Original_INSPECT005_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(41).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(41).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(42).Value = CType(Original_INSPECT005_1,String)
            End If
            If (Original_INSPECT005_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(43).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(43).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(44).Value = CType(Original_INSPECT005_2,String)
            End If
            If (Original_INSPECT005_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(45).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(45).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(46).Value = CType(Original_INSPECT005_3,String)
            End If
            If (Original_DOCTOR005_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(47).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(47).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(48).Value = CType(Original_DOCTOR005_CD,String)
            End If
            If (Original_INSPECT006_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(49).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(49).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(50).Value = CType(Original_INSPECT006_1,String)
            End If
            If (Original_INSPECT006_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(51).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(51).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(52).Value = CType(Original_INSPECT006_2,String)
            End If
            If (Original_INSPECT006_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(53).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(53).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(54).Value = CType(Original_INSPECT006_3,String)
            End If
            If (Original_DOCTOR006_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(55).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(55).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(56).Value = CType(Original_DOCTOR006_CD,String)
            End If
            If (Original_INSPECT007_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(57).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(58).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(57).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(58).Value = CType(Original_INSPECT007_1,String)
            End If
            If (Original_INSPECT007_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(59).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(59).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(60).Value = CType(Original_INSPECT007_2,String)
            End If
            If (Original_INSPECT007_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(61).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(61).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(62).Value = CType(Original_INSPECT007_3,String)
            End If
            If (Original_DOCTOR007_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(63).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(63).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(64).Value = CType(Original_DOCTOR007_CD,String)
            End If
            If (Original_INSPECT008_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(65).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(65).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(66).Value = CType(Original_INSPECT008_1,String)
            End If
            If (Original_INSPECT008_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(67).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(67).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(68).Value = CType(Original_INSPECT008_2,String)
            End If
            If (Original_INSPECT008_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(69).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(69).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(70).Value = CType(Original_INSPECT008_3,String)
            End If
            If (Original_DOCTOR008_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(71).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(72).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(71).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(72).Value = CType(Original_DOCTOR008_CD,String)
            End If
            If (Original_INSPECT009_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(73).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(74).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(73).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(74).Value = CType(Original_INSPECT009_1,String)
            End If
            If (Original_INSPECT009_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(75).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(75).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(76).Value = CType(Original_INSPECT009_2,String)
            End If
            If (Original_INSPECT009_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(77).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(78).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(77).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(78).Value = CType(Original_INSPECT009_3,String)
            End If
            If (Original_DOCTOR009_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(79).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(80).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(79).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(80).Value = CType(Original_DOCTOR009_CD,String)
            End If
            If (Original_INSPECT010_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(81).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(82).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(81).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(82).Value = CType(Original_INSPECT010_1,String)
            End If
            If (Original_INSPECT010_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(83).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(84).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(83).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(84).Value = CType(Original_INSPECT010_2,String)
            End If
            If (Original_INSPECT010_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(85).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(86).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(85).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(86).Value = CType(Original_INSPECT010_3,String)
            End If
            If (Original_DOCTOR010_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(87).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(88).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(87).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(88).Value = CType(Original_DOCTOR010_CD,String)
            End If
            If (Original_INSPECT011_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(89).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(90).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(89).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(90).Value = CType(Original_INSPECT011_1,String)
            End If
            If (Original_INSPECT011_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(91).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(92).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(91).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(92).Value = CType(Original_INSPECT011_2,String)
            End If
            If (Original_INSPECT011_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(93).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(94).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(93).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(94).Value = CType(Original_INSPECT011_3,String)
            End If
            If (Original_DOCTOR011_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(95).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(96).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(95).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(96).Value = CType(Original_DOCTOR011_CD,String)
            End If
            If (Original_INSPECT012_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(97).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(98).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(97).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(98).Value = CType(Original_INSPECT012_1,String)
            End If
            If (Original_INSPECT012_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(99).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(100).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(99).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(100).Value = CType(Original_INSPECT012_2,String)
            End If
            If (Original_INSPECT012_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(101).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(102).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(101).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(102).Value = CType(Original_INSPECT012_3,String)
            End If
            If (Original_DOCTOR012_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(103).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(104).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(103).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(104).Value = CType(Original_DOCTOR012_CD,String)
            End If
            If (Original_INSPECT013_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(105).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(106).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(105).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(106).Value = CType(Original_INSPECT013_1,String)
            End If
            If (Original_INSPECT013_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(107).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(108).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(107).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(108).Value = CType(Original_INSPECT013_2,String)
            End If
            If (Original_INSPECT013_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(109).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(110).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(109).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(110).Value = CType(Original_INSPECT013_3,String)
            End If
            If (Original_DOCTOR013_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(111).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(112).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(111).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(112).Value = CType(Original_DOCTOR013_CD,String)
            End If
            If (Original_INSPECT014_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(113).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(114).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(113).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(114).Value = CType(Original_INSPECT014_1,String)
            End If
            If (Original_INSPECT014_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(115).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(116).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(115).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(116).Value = CType(Original_INSPECT014_2,String)
            End If
            If (Original_INSPECT014_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(117).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(118).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(117).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(118).Value = CType(Original_INSPECT014_3,String)
            End If
            If (Original_DOCTOR014_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(119).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(120).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(119).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(120).Value = CType(Original_DOCTOR014_CD,String)
            End If
            If (Original_INSPECT015_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(121).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(122).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(121).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(122).Value = CType(Original_INSPECT015_1,String)
            End If
            If (Original_INSPECT015_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(123).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(124).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(123).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(124).Value = CType(Original_INSPECT015_2,String)
            End If
            If (Original_INSPECT015_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(125).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(126).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(125).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(126).Value = CType(Original_INSPECT015_3,String)
            End If
            If (Original_DOCTOR015_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(127).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(128).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(127).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(128).Value = CType(Original_DOCTOR015_CD,String)
            End If
            If (Original_INSPECT016_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(129).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(130).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(129).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(130).Value = CType(Original_INSPECT016_1,String)
            End If
            If (Original_INSPECT016_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(131).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(132).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(131).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(132).Value = CType(Original_INSPECT016_2,String)
            End If
            If (Original_INSPECT016_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(133).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(134).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(133).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(134).Value = CType(Original_INSPECT016_3,String)
            End If
            If (Original_DOCTOR016_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(135).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(136).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(135).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(136).Value = CType(Original_DOCTOR016_CD,String)
            End If
            If (Original_INSPECT017_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(137).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(138).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(137).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(138).Value = CType(Original_INSPECT017_1,String)
            End If
            If (Original_INSPECT017_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(139).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(140).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(139).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(140).Value = CType(Original_INSPECT017_2,String)
            End If
            If (Original_INSPECT017_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(141).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(142).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(141).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(142).Value = CType(Original_INSPECT017_3,String)
            End If
            If (Original_DOCTOR017_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(143).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(144).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(143).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(144).Value = CType(Original_DOCTOR017_CD,String)
            End If
            If (Original_INSPECT018_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(145).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(146).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(145).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(146).Value = CType(Original_INSPECT018_1,String)
            End If
            If (Original_INSPECT018_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(147).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(148).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(147).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(148).Value = CType(Original_INSPECT018_2,String)
            End If
            If (Original_INSPECT018_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(149).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(150).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(149).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(150).Value = CType(Original_INSPECT018_3,String)
            End If
            If (Original_DOCTOR018_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(151).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(152).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(151).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(152).Value = CType(Original_DOCTOR018_CD,String)
            End If
            If (Original_INSPECT019_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(153).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(154).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(153).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(154).Value = CType(Original_INSPECT019_1,String)
            End If
            If (Original_INSPECT019_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(155).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(156).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(155).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(156).Value = CType(Original_INSPECT019_2,String)
            End If
            If (Original_INSPECT019_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(157).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(158).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(157).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(158).Value = CType(Original_INSPECT019_3,String)
            End If
            If (Original_DOCTOR019_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(159).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(160).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(159).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(160).Value = CType(Original_DOCTOR019_CD,String)
            End If
            If (Original_INSPECT020_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(161).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(162).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(161).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(162).Value = CType(Original_INSPECT020_1,String)
            End If
            If (Original_INSPECT020_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(163).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(164).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(163).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(164).Value = CType(Original_INSPECT020_2,String)
            End If
            If (Original_INSPECT020_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(165).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(166).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(165).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(166).Value = CType(Original_INSPECT020_3,String)
            End If
            If (Original_DOCTOR020_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(167).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(168).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(167).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(168).Value = CType(Original_DOCTOR020_CD,String)
            End If
            If (Original_INSPECT021_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(169).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(170).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(169).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(170).Value = CType(Original_INSPECT021_1,String)
            End If
            If (Original_INSPECT021_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(171).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(172).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(171).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(172).Value = CType(Original_INSPECT021_2,String)
            End If
            If (Original_INSPECT021_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(173).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(174).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(173).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(174).Value = CType(Original_INSPECT021_3,String)
            End If
            If (Original_DOCTOR021_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(175).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(176).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(175).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(176).Value = CType(Original_DOCTOR021_CD,String)
            End If
            If (Original_INSPECT022_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(177).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(178).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(177).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(178).Value = CType(Original_INSPECT022_1,String)
            End If
            If (Original_INSPECT022_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(179).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(180).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(179).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(180).Value = CType(Original_INSPECT022_2,String)
            End If
            If (Original_INSPECT022_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(181).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(182).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(181).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(182).Value = CType(Original_INSPECT022_3,String)
            End If
            If (Original_DOCTOR022_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(183).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(184).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(183).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(184).Value = CType(Original_DOCTOR022_CD,String)
            End If
            If (Original_INSPECT023_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(185).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(186).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(185).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(186).Value = CType(Original_INSPECT023_1,String)
            End If
            If (Original_INSPECT023_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(187).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(188).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(187).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(188).Value = CType(Original_INSPECT023_2,String)
            End If
            If (Original_INSPECT023_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(189).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(190).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(189).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(190).Value = CType(Original_INSPECT023_3,String)
            End If
            If (Original_DOCTOR023_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(191).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(192).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(191).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(192).Value = CType(Original_DOCTOR023_CD,String)
            End If
            If (Original_INSPECT024_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(193).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(194).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(193).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(194).Value = CType(Original_INSPECT024_1,String)
            End If
            If (Original_INSPECT024_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(195).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(196).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(195).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(196).Value = CType(Original_INSPECT024_2,String)
            End If
            If (Original_INSPECT024_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(197).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(198).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(197).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(198).Value = CType(Original_INSPECT024_3,String)
            End If
            If (Original_DOCTOR024_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(199).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(200).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(199).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(200).Value = CType(Original_DOCTOR024_CD,String)
            End If
            If (Original_INSPECT025_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(201).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(202).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(201).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(202).Value = CType(Original_INSPECT025_1,String)
            End If
            If (Original_INSPECT025_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(203).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(204).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(203).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(204).Value = CType(Original_INSPECT025_2,String)
            End If
            If (Original_INSPECT025_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(205).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(206).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(205).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(206).Value = CType(Original_INSPECT025_3,String)
            End If
            If (Original_DOCTOR025_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(207).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(208).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(207).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(208).Value = CType(Original_DOCTOR025_CD,String)
            End If
            If (Original_INSPECT026_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(209).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(210).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(209).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(210).Value = CType(Original_INSPECT026_1,String)
            End If
            If (Original_INSPECT026_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(211).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(212).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(211).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(212).Value = CType(Original_INSPECT026_2,String)
            End If
            If (Original_INSPECT026_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(213).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(214).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(213).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(214).Value = CType(Original_INSPECT026_3,String)
            End If
            If (Original_DOCTOR026_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(215).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(216).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(215).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(216).Value = CType(Original_DOCTOR026_CD,String)
            End If
            If (Original_INSPECT027_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(217).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(218).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(217).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(218).Value = CType(Original_INSPECT027_1,String)
            End If
            If (Original_INSPECT027_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(219).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(220).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(219).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(220).Value = CType(Original_INSPECT027_2,String)
            End If
            If (Original_INSPECT027_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(221).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(222).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(221).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(222).Value = CType(Original_INSPECT027_3,String)
            End If
            If (Original_DOCTOR027_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(223).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(224).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(223).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(224).Value = CType(Original_DOCTOR027_CD,String)
            End If
            If (Original_INSPECT028_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(225).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(226).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(225).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(226).Value = CType(Original_INSPECT028_1,String)
            End If
            If (Original_INSPECT028_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(227).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(228).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(227).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(228).Value = CType(Original_INSPECT028_2,String)
            End If
            If (Original_INSPECT028_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(229).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(230).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(229).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(230).Value = CType(Original_INSPECT028_3,String)
            End If
            If (Original_DOCTOR028_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(231).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(232).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(231).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(232).Value = CType(Original_DOCTOR028_CD,String)
            End If
            If (Original_INSPECT029_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(233).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(234).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(233).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(234).Value = CType(Original_INSPECT029_1,String)
            End If
            If (Original_INSPECT029_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(235).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(236).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(235).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(236).Value = CType(Original_INSPECT029_2,String)
            End If
            If (Original_INSPECT029_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(237).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(238).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(237).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(238).Value = CType(Original_INSPECT029_3,String)
            End If
            If (Original_DOCTOR029_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(239).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(240).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(239).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(240).Value = CType(Original_DOCTOR029_CD,String)
            End If
            If (Original_INSPECT030_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(241).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(242).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(241).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(242).Value = CType(Original_INSPECT030_1,String)
            End If
            If (Original_INSPECT030_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(243).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(244).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(243).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(244).Value = CType(Original_INSPECT030_2,String)
            End If
            If (Original_INSPECT030_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(245).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(246).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(245).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(246).Value = CType(Original_INSPECT030_3,String)
            End If
            If (Original_DOCTOR030_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(247).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(248).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(247).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(248).Value = CType(Original_DOCTOR030_CD,String)
            End If
            If (Original_INSPECT031_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(249).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(250).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(249).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(250).Value = CType(Original_INSPECT031_1,String)
            End If
            If (Original_INSPECT031_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(251).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(252).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(251).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(252).Value = CType(Original_INSPECT031_2,String)
            End If
            If (Original_INSPECT031_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(253).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(254).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(253).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(254).Value = CType(Original_INSPECT031_3,String)
            End If
            If (Original_DOCTOR031_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(255).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(256).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(255).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(256).Value = CType(Original_DOCTOR031_CD,String)
            End If
            If (Original_INSPECT032_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(257).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(258).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(257).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(258).Value = CType(Original_INSPECT032_1,String)
            End If
            If (Original_INSPECT032_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(259).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(260).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(259).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(260).Value = CType(Original_INSPECT032_2,String)
            End If
            If (Original_INSPECT032_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(261).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(262).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(261).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(262).Value = CType(Original_INSPECT032_3,String)
            End If
            If (Original_DOCTOR032_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(263).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(264).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(263).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(264).Value = CType(Original_DOCTOR032_CD,String)
            End If
            If (Original_INSPECT033_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(265).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(266).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(265).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(266).Value = CType(Original_INSPECT033_1,String)
            End If
            If (Original_INSPECT033_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(267).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(268).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(267).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(268).Value = CType(Original_INSPECT033_2,String)
            End If
            If (Original_INSPECT033_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(269).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(270).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(269).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(270).Value = CType(Original_INSPECT033_3,String)
            End If
            If (Original_DOCTOR033_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(271).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(272).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(271).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(272).Value = CType(Original_DOCTOR033_CD,String)
            End If
            If (Original_INSPECT034_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(273).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(274).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(273).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(274).Value = CType(Original_INSPECT034_1,String)
            End If
            If (Original_INSPECT034_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(275).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(276).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(275).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(276).Value = CType(Original_INSPECT034_2,String)
            End If
            If (Original_INSPECT034_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(277).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(278).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(277).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(278).Value = CType(Original_INSPECT034_3,String)
            End If
            If (Original_DOCTOR034_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(279).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(280).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(279).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(280).Value = CType(Original_DOCTOR034_CD,String)
            End If
            If (Original_INSPECT035_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(281).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(282).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(281).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(282).Value = CType(Original_INSPECT035_1,String)
            End If
            If (Original_INSPECT035_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(283).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(284).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(283).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(284).Value = CType(Original_INSPECT035_2,String)
            End If
            If (Original_INSPECT035_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(285).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(286).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(285).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(286).Value = CType(Original_INSPECT035_3,String)
            End If
            If (Original_DOCTOR035_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(287).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(288).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(287).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(288).Value = CType(Original_DOCTOR035_CD,String)
            End If
            If (Original_INSPECT036_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(289).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(290).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(289).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(290).Value = CType(Original_INSPECT036_1,String)
            End If
            If (Original_INSPECT036_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(291).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(292).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(291).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(292).Value = CType(Original_INSPECT036_2,String)
            End If
            If (Original_INSPECT036_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(293).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(294).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(293).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(294).Value = CType(Original_INSPECT036_3,String)
            End If
            If (Original_DOCTOR036_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(295).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(296).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(295).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(296).Value = CType(Original_DOCTOR036_CD,String)
            End If
            If (Original_INSPECT037_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(297).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(298).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(297).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(298).Value = CType(Original_INSPECT037_1,String)
            End If
            If (Original_INSPECT037_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(299).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(300).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(299).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(300).Value = CType(Original_INSPECT037_2,String)
            End If
            If (Original_INSPECT037_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(301).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(302).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(301).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(302).Value = CType(Original_INSPECT037_3,String)
            End If
            If (Original_DOCTOR037_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(303).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(304).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(303).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(304).Value = CType(Original_DOCTOR037_CD,String)
            End If
            If (Original_INSPECT038_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(305).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(306).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(305).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(306).Value = CType(Original_INSPECT038_1,String)
            End If
            If (Original_INSPECT038_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(307).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(308).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(307).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(308).Value = CType(Original_INSPECT038_2,String)
            End If
            If (Original_INSPECT038_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(309).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(310).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(309).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(310).Value = CType(Original_INSPECT038_3,String)
            End If
            If (Original_DOCTOR038_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(311).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(312).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(311).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(312).Value = CType(Original_DOCTOR038_CD,String)
            End If
            If (Original_INSPECT039_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(313).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(314).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(313).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(314).Value = CType(Original_INSPECT039_1,String)
            End If
            If (Original_INSPECT039_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(315).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(316).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(315).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(316).Value = CType(Original_INSPECT039_2,String)
            End If
            If (Original_INSPECT039_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(317).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(318).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(317).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(318).Value = CType(Original_INSPECT039_3,String)
            End If
            If (Original_DOCTOR039_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(319).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(320).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(319).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(320).Value = CType(Original_DOCTOR039_CD,String)
            End If
            If (Original_INSPECT040_1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(321).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(322).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(321).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(322).Value = CType(Original_INSPECT040_1,String)
            End If
            If (Original_INSPECT040_2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(323).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(324).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(323).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(324).Value = CType(Original_INSPECT040_2,String)
            End If
            If (Original_INSPECT040_3 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(325).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(326).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(325).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(326).Value = CType(Original_INSPECT040_3,String)
            End If
            If (Original_DOCTOR040_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(327).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(328).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(327).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(328).Value = CType(Original_DOCTOR040_CD,String)
            End If
            If (Original_AUDITOR_CD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(329).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(330).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(329).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(330).Value = CType(Original_AUDITOR_CD,String)
            End If
            If (Original_FINISHING_FLG.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(331).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(332).Value = CType(Original_FINISHING_FLG.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(331).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(332).Value = Global.System.DBNull.Value
            End If
            If (Original_INSPECT_FINISHING_DT.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(333).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(334).Value = CType(Original_INSPECT_FINISHING_DT.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(333).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(334).Value = Global.System.DBNull.Value
            End If
            If (Original_LASTUPDUSER_CD Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_LASTUPDUSER_CD")
            Else
                Me.Adapter.DeleteCommand.Parameters(335).Value = CType(Original_LASTUPDUSER_CD,String)
            End If
            If (Original_LASTUPD_DT.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(336).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(337).Value = CType(Original_LASTUPD_DT.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(336).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(337).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
