Option Strict Off
Option Explicit On

Namespace LORRIRIA_INSPECTDataSetTableAdapters
    
    Partial Public Class LORRIRIA_INSPECTTableAdapter
        Inherits Common.TableAdapterBase(Of LORRIRIA_INSPECTDataSet.LORRIRIA_INSPECTDataTable)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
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
                    ByVal LASTUPD_DT As Global.System.Nullable(Of Date),  _
                    ByVal Original_PATIENT_NO As String,  _
                    ByVal Original_HSP_HISTORY_NO As Integer,  _
                    ByVal Original_CH_NO As Integer,  _
                    ByVal Original_INSPECT1_DT As Global.System.Nullable(Of Date),  _
                    ByVal Original_INSPECT2_DT As Global.System.Nullable(Of Date),  _
                    ByVal Original_INSPECT3_DT As Global.System.Nullable(Of Date),  _
                    ByVal Original_INSPECT001_1 As String,  _
                    ByVal Original_INSPECT001_2 As String,  _
                    ByVal Original_INSPECT001_3 As String,  _
                    ByVal Original_DOCTOR001_CD As String,  _
                    ByVal Original_INSPECT002_1 As String,  _
                    ByVal Original_INSPECT002_2 As String,  _
                    ByVal Original_INSPECT002_3 As String,  _
                    ByVal Original_DOCTOR002_CD As String,  _
                    ByVal Original_INSPECT003_1 As String,  _
                    ByVal Original_INSPECT003_2 As String,  _
                    ByVal Original_INSPECT003_3 As String,  _
                    ByVal Original_DOCTOR003_CD As String,  _
                    ByVal Original_INSPECT004_1 As String,  _
                    ByVal Original_INSPECT004_2 As String,  _
                    ByVal Original_INSPECT004_3 As String,  _
                    ByVal Original_DOCTOR004_CD As String,  _
                    ByVal Original_INSPECT005_1 As String,  _
                    ByVal Original_INSPECT005_2 As String,  _
                    ByVal Original_INSPECT005_3 As String,  _
                    ByVal Original_DOCTOR005_CD As String,  _
                    ByVal Original_INSPECT006_1 As String,  _
                    ByVal Original_INSPECT006_2 As String,  _
                    ByVal Original_INSPECT006_3 As String,  _
                    ByVal Original_DOCTOR006_CD As String,  _
                    ByVal Original_INSPECT007_1 As String,  _
                    ByVal Original_INSPECT007_2 As String,  _
                    ByVal Original_INSPECT007_3 As String,  _
                    ByVal Original_DOCTOR007_CD As String,  _
                    ByVal Original_INSPECT008_1 As String,  _
                    ByVal Original_INSPECT008_2 As String,  _
                    ByVal Original_INSPECT008_3 As String,  _
                    ByVal Original_DOCTOR008_CD As String,  _
                    ByVal Original_INSPECT009_1 As String,  _
                    ByVal Original_INSPECT009_2 As String,  _
                    ByVal Original_INSPECT009_3 As String,  _
                    ByVal Original_DOCTOR009_CD As String,  _
                    ByVal Original_INSPECT010_1 As String,  _
                    ByVal Original_INSPECT010_2 As String,  _
                    ByVal Original_INSPECT010_3 As String,  _
                    ByVal Original_DOCTOR010_CD As String,  _
                    ByVal Original_INSPECT011_1 As String,  _
                    ByVal Original_INSPECT011_2 As String,  _
                    ByVal Original_INSPECT011_3 As String,  _
                    ByVal Original_DOCTOR011_CD As String,  _
                    ByVal Original_INSPECT012_1 As String,  _
                    ByVal Original_INSPECT012_2 As String,  _
                    ByVal Original_INSPECT012_3 As String,  _
                    ByVal Original_DOCTOR012_CD As String,  _
                    ByVal Original_INSPECT013_1 As String,  _
                    ByVal Original_INSPECT013_2 As String,  _
                    ByVal Original_INSPECT013_3 As String,  _
                    ByVal Original_DOCTOR013_CD As String,  _
                    ByVal Original_INSPECT014_1 As String,  _
                    ByVal Original_INSPECT014_2 As String,  _
                    ByVal Original_INSPECT014_3 As String,  _
                    ByVal Original_DOCTOR014_CD As String,  _
                    ByVal Original_INSPECT015_1 As String,  _
                    ByVal Original_INSPECT015_2 As String,  _
                    ByVal Original_INSPECT015_3 As String,  _
                    ByVal Original_DOCTOR015_CD As String,  _
                    ByVal Original_INSPECT016_1 As String,  _
                    ByVal Original_INSPECT016_2 As String,  _
                    ByVal Original_INSPECT016_3 As String,  _
                    ByVal Original_DOCTOR016_CD As String,  _
                    ByVal Original_INSPECT017_1 As String,  _
                    ByVal Original_INSPECT017_2 As String,  _
                    ByVal Original_INSPECT017_3 As String,  _
                    ByVal Original_DOCTOR017_CD As String,  _
                    ByVal Original_INSPECT018_1 As String,  _
                    ByVal Original_INSPECT018_2 As String,  _
                    ByVal Original_INSPECT018_3 As String,  _
                    ByVal Original_DOCTOR018_CD As String,  _
                    ByVal Original_INSPECT019_1 As String,  _
                    ByVal Original_INSPECT019_2 As String,  _
                    ByVal Original_INSPECT019_3 As String,  _
                    ByVal Original_DOCTOR019_CD As String,  _
                    ByVal Original_INSPECT020_1 As String,  _
                    ByVal Original_INSPECT020_2 As String,  _
                    ByVal Original_INSPECT020_3 As String,  _
                    ByVal Original_DOCTOR020_CD As String,  _
                    ByVal Original_INSPECT021_1 As String,  _
                    ByVal Original_INSPECT021_2 As String,  _
                    ByVal Original_INSPECT021_3 As String,  _
                    ByVal Original_DOCTOR021_CD As String,  _
                    ByVal Original_INSPECT022_1 As String,  _
                    ByVal Original_INSPECT022_2 As String,  _
                    ByVal Original_INSPECT022_3 As String,  _
                    ByVal Original_DOCTOR022_CD As String,  _
                    ByVal Original_INSPECT023_1 As String,  _
                    ByVal Original_INSPECT023_2 As String,  _
                    ByVal Original_INSPECT023_3 As String,  _
                    ByVal Original_DOCTOR023_CD As String,  _
                    ByVal Original_INSPECT024_1 As String,  _
                    ByVal Original_INSPECT024_2 As String,  _
                    ByVal Original_INSPECT024_3 As String,  _
                    ByVal Original_DOCTOR024_CD As String,  _
                    ByVal Original_INSPECT025_1 As String,  _
                    ByVal Original_INSPECT025_2 As String,  _
                    ByVal Original_INSPECT025_3 As String,  _
                    ByVal Original_DOCTOR025_CD As String,  _
                    ByVal Original_INSPECT026_1 As String,  _
                    ByVal Original_INSPECT026_2 As String,  _
                    ByVal Original_INSPECT026_3 As String,  _
                    ByVal Original_DOCTOR026_CD As String,  _
                    ByVal Original_INSPECT027_1 As String,  _
                    ByVal Original_INSPECT027_2 As String,  _
                    ByVal Original_INSPECT027_3 As String,  _
                    ByVal Original_DOCTOR027_CD As String,  _
                    ByVal Original_INSPECT028_1 As String,  _
                    ByVal Original_INSPECT028_2 As String,  _
                    ByVal Original_INSPECT028_3 As String,  _
                    ByVal Original_DOCTOR028_CD As String,  _
                    ByVal Original_INSPECT029_1 As String,  _
                    ByVal Original_INSPECT029_2 As String,  _
                    ByVal Original_INSPECT029_3 As String,  _
                    ByVal Original_DOCTOR029_CD As String,  _
                    ByVal Original_INSPECT030_1 As String,  _
                    ByVal Original_INSPECT030_2 As String,  _
                    ByVal Original_INSPECT030_3 As String,  _
                    ByVal Original_DOCTOR030_CD As String,  _
                    ByVal Original_INSPECT031_1 As String,  _
                    ByVal Original_INSPECT031_2 As String,  _
                    ByVal Original_INSPECT031_3 As String,  _
                    ByVal Original_DOCTOR031_CD As String,  _
                    ByVal Original_INSPECT032_1 As String,  _
                    ByVal Original_INSPECT032_2 As String,  _
                    ByVal Original_INSPECT032_3 As String,  _
                    ByVal Original_DOCTOR032_CD As String,  _
                    ByVal Original_INSPECT033_1 As String,  _
                    ByVal Original_INSPECT033_2 As String,  _
                    ByVal Original_INSPECT033_3 As String,  _
                    ByVal Original_DOCTOR033_CD As String,  _
                    ByVal Original_INSPECT034_1 As String,  _
                    ByVal Original_INSPECT034_2 As String,  _
                    ByVal Original_INSPECT034_3 As String,  _
                    ByVal Original_DOCTOR034_CD As String,  _
                    ByVal Original_INSPECT035_1 As String,  _
                    ByVal Original_INSPECT035_2 As String,  _
                    ByVal Original_INSPECT035_3 As String,  _
                    ByVal Original_DOCTOR035_CD As String,  _
                    ByVal Original_INSPECT036_1 As String,  _
                    ByVal Original_INSPECT036_2 As String,  _
                    ByVal Original_INSPECT036_3 As String,  _
                    ByVal Original_DOCTOR036_CD As String,  _
                    ByVal Original_INSPECT037_1 As String,  _
                    ByVal Original_INSPECT037_2 As String,  _
                    ByVal Original_INSPECT037_3 As String,  _
                    ByVal Original_DOCTOR037_CD As String,  _
                    ByVal Original_INSPECT038_1 As String,  _
                    ByVal Original_INSPECT038_2 As String,  _
                    ByVal Original_INSPECT038_3 As String,  _
                    ByVal Original_DOCTOR038_CD As String,  _
                    ByVal Original_INSPECT039_1 As String,  _
                    ByVal Original_INSPECT039_2 As String,  _
                    ByVal Original_INSPECT039_3 As String,  _
                    ByVal Original_DOCTOR039_CD As String,  _
                    ByVal Original_INSPECT040_1 As String,  _
                    ByVal Original_INSPECT040_2 As String,  _
                    ByVal Original_INSPECT040_3 As String,  _
                    ByVal Original_DOCTOR040_CD As String,  _
                    ByVal Original_AUDITOR_CD As String,  _
                    ByVal Original_FINISHING_FLG As Global.System.Nullable(Of Integer),  _
                    ByVal Original_INSPECT_FINISHING_DT As Global.System.Nullable(Of Date),  _
                    ByVal Original_LASTUPDUSER_CD As String,  _
                    ByVal Original_LASTUPD_DT As Global.System.Nullable(Of Date)) As Integer
            If (PATIENT_NO Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PATIENT_NO")
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(PATIENT_NO,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(HSP_HISTORY_NO,Integer)
            Me.Adapter.UpdateCommand.Parameters(2).Value = CType(CH_NO,Integer)
            If (INSPECT1_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(INSPECT1_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (INSPECT2_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(INSPECT2_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (INSPECT3_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(INSPECT3_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (INSPECT001_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(INSPECT001_1,String)
            End If
            If (INSPECT001_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(INSPECT001_2,String)
            End If
            If (INSPECT001_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(INSPECT001_3,String)
            End If
            If (DOCTOR001_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(DOCTOR001_CD,String)
            End If
            If (INSPECT002_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(INSPECT002_1,String)
            End If
            If (INSPECT002_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(INSPECT002_2,String)
            End If
            If (INSPECT002_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(INSPECT002_3,String)
            End If
            If (DOCTOR002_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(DOCTOR002_CD,String)
            End If
            If (INSPECT003_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(INSPECT003_1,String)
            End If
            If (INSPECT003_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(INSPECT003_2,String)
            End If
            If (INSPECT003_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(INSPECT003_3,String)
            End If
            If (DOCTOR003_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(DOCTOR003_CD,String)
            End If
            If (INSPECT004_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(INSPECT004_1,String)
            End If
            If (INSPECT004_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(INSPECT004_2,String)
            End If
            If (INSPECT004_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(INSPECT004_3,String)
            End If
            If (DOCTOR004_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(DOCTOR004_CD,String)
            End If
            If (INSPECT005_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(INSPECT005_1,String)
            End If
            If (INSPECT005_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(INSPECT005_2,String)
            End If
            If (INSPECT005_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(INSPECT005_3,String)
            End If
            If (DOCTOR005_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(DOCTOR005_CD,String)
            End If
            If (INSPECT006_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(INSPECT006_1,String)
            End If
            If (INSPECT006_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(INSPECT006_2,String)
            End If
            If (INSPECT006_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(INSPECT006_3,String)
            End If
            If (DOCTOR006_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(DOCTOR006_CD,String)
            End If
            If (INSPECT007_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(INSPECT007_1,String)
            End If
            If (INSPECT007_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(INSPECT007_2,String)
            End If
            If (INSPECT007_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(INSPECT007_3,String)
            End If
            If (DOCTOR007_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(DOCTOR007_CD,String)
            End If
            If (INSPECT008_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(INSPECT008_1,String)
            End If
            If (INSPECT008_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(INSPECT008_2,String)
            End If
            If (INSPECT008_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(INSPECT008_3,String)
            End If
            If (DOCTOR008_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(DOCTOR008_CD,String)
            End If
            If (INSPECT009_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(INSPECT009_1,String)
            End If
            If (INSPECT009_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(INSPECT009_2,String)
            End If
            If (INSPECT009_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(INSPECT009_3,String)
            End If
            If (DOCTOR009_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(DOCTOR009_CD,String)
            End If
            If (INSPECT010_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(INSPECT010_1,String)
            End If
            If (INSPECT010_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(INSPECT010_2,String)
            End If
            If (INSPECT010_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(INSPECT010_3,String)
            End If
            If (DOCTOR010_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(DOCTOR010_CD,String)
            End If
            If (INSPECT011_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(INSPECT011_1,String)
            End If
            If (INSPECT011_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(INSPECT011_2,String)
            End If
            If (INSPECT011_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(INSPECT011_3,String)
            End If
            If (DOCTOR011_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(DOCTOR011_CD,String)
            End If
            If (INSPECT012_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(INSPECT012_1,String)
            End If
            If (INSPECT012_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(INSPECT012_2,String)
            End If
            If (INSPECT012_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(INSPECT012_3,String)
            End If
            If (DOCTOR012_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(DOCTOR012_CD,String)
            End If
            If (INSPECT013_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(INSPECT013_1,String)
            End If
            If (INSPECT013_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(INSPECT013_2,String)
            End If
            If (INSPECT013_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(INSPECT013_3,String)
            End If
            If (DOCTOR013_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(DOCTOR013_CD,String)
            End If
            If (INSPECT014_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(INSPECT014_1,String)
            End If
            If (INSPECT014_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(INSPECT014_2,String)
            End If
            If (INSPECT014_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(INSPECT014_3,String)
            End If
            If (DOCTOR014_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(DOCTOR014_CD,String)
            End If
            If (INSPECT015_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(INSPECT015_1,String)
            End If
            If (INSPECT015_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(INSPECT015_2,String)
            End If
            If (INSPECT015_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(INSPECT015_3,String)
            End If
            If (DOCTOR015_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(DOCTOR015_CD,String)
            End If
            If (INSPECT016_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(INSPECT016_1,String)
            End If
            If (INSPECT016_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(INSPECT016_2,String)
            End If
            If (INSPECT016_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(INSPECT016_3,String)
            End If
            If (DOCTOR016_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(DOCTOR016_CD,String)
            End If
            If (INSPECT017_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(INSPECT017_1,String)
            End If
            If (INSPECT017_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(INSPECT017_2,String)
            End If
            If (INSPECT017_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(INSPECT017_3,String)
            End If
            If (DOCTOR017_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(DOCTOR017_CD,String)
            End If
            If (INSPECT018_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(INSPECT018_1,String)
            End If
            If (INSPECT018_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(INSPECT018_2,String)
            End If
            If (INSPECT018_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(INSPECT018_3,String)
            End If
            If (DOCTOR018_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(DOCTOR018_CD,String)
            End If
            If (INSPECT019_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(INSPECT019_1,String)
            End If
            If (INSPECT019_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(INSPECT019_2,String)
            End If
            If (INSPECT019_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(INSPECT019_3,String)
            End If
            If (DOCTOR019_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(DOCTOR019_CD,String)
            End If
            If (INSPECT020_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(INSPECT020_1,String)
            End If
            If (INSPECT020_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(INSPECT020_2,String)
            End If
            If (INSPECT020_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(INSPECT020_3,String)
            End If
            If (DOCTOR020_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(DOCTOR020_CD,String)
            End If
            If (INSPECT021_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(INSPECT021_1,String)
            End If
            If (INSPECT021_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(INSPECT021_2,String)
            End If
            If (INSPECT021_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(88).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(INSPECT021_3,String)
            End If
            If (DOCTOR021_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(DOCTOR021_CD,String)
            End If
            If (INSPECT022_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(INSPECT022_1,String)
            End If
            If (INSPECT022_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(INSPECT022_2,String)
            End If
            If (INSPECT022_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(INSPECT022_3,String)
            End If
            If (DOCTOR022_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(DOCTOR022_CD,String)
            End If
            If (INSPECT023_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(INSPECT023_1,String)
            End If
            If (INSPECT023_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(INSPECT023_2,String)
            End If
            If (INSPECT023_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(INSPECT023_3,String)
            End If
            If (DOCTOR023_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(DOCTOR023_CD,String)
            End If
            If (INSPECT024_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(98).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(INSPECT024_1,String)
            End If
            If (INSPECT024_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(INSPECT024_2,String)
            End If
            If (INSPECT024_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(INSPECT024_3,String)
            End If
            If (DOCTOR024_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(DOCTOR024_CD,String)
            End If
            If (INSPECT025_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(INSPECT025_1,String)
            End If
            If (INSPECT025_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(INSPECT025_2,String)
            End If
            If (INSPECT025_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(104).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(INSPECT025_3,String)
            End If
            If (DOCTOR025_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(105).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(DOCTOR025_CD,String)
            End If
            If (INSPECT026_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(106).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(INSPECT026_1,String)
            End If
            If (INSPECT026_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(107).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(INSPECT026_2,String)
            End If
            If (INSPECT026_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(108).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(INSPECT026_3,String)
            End If
            If (DOCTOR026_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(109).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(DOCTOR026_CD,String)
            End If
            If (INSPECT027_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(110).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(INSPECT027_1,String)
            End If
            If (INSPECT027_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(111).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(INSPECT027_2,String)
            End If
            If (INSPECT027_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(112).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(INSPECT027_3,String)
            End If
            If (DOCTOR027_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(113).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(DOCTOR027_CD,String)
            End If
            If (INSPECT028_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(114).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(INSPECT028_1,String)
            End If
            If (INSPECT028_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(115).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(INSPECT028_2,String)
            End If
            If (INSPECT028_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(116).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(INSPECT028_3,String)
            End If
            If (DOCTOR028_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(117).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(DOCTOR028_CD,String)
            End If
            If (INSPECT029_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(118).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(INSPECT029_1,String)
            End If
            If (INSPECT029_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(119).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(INSPECT029_2,String)
            End If
            If (INSPECT029_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(120).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(INSPECT029_3,String)
            End If
            If (DOCTOR029_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(121).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(DOCTOR029_CD,String)
            End If
            If (INSPECT030_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(122).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(INSPECT030_1,String)
            End If
            If (INSPECT030_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(123).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(INSPECT030_2,String)
            End If
            If (INSPECT030_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(124).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(INSPECT030_3,String)
            End If
            If (DOCTOR030_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(125).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(DOCTOR030_CD,String)
            End If
            If (INSPECT031_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(126).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(INSPECT031_1,String)
            End If
            If (INSPECT031_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(127).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(INSPECT031_2,String)
            End If
            If (INSPECT031_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(128).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(INSPECT031_3,String)
            End If
            If (DOCTOR031_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(129).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(DOCTOR031_CD,String)
            End If
            If (INSPECT032_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(130).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(INSPECT032_1,String)
            End If
            If (INSPECT032_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(131).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(INSPECT032_2,String)
            End If
            If (INSPECT032_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(132).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(INSPECT032_3,String)
            End If
            If (DOCTOR032_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(133).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(DOCTOR032_CD,String)
            End If
            If (INSPECT033_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(134).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(INSPECT033_1,String)
            End If
            If (INSPECT033_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(135).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(INSPECT033_2,String)
            End If
            If (INSPECT033_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(136).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(INSPECT033_3,String)
            End If
            If (DOCTOR033_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(137).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(DOCTOR033_CD,String)
            End If
            If (INSPECT034_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(138).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(INSPECT034_1,String)
            End If
            If (INSPECT034_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(139).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(INSPECT034_2,String)
            End If
            If (INSPECT034_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(140).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(INSPECT034_3,String)
            End If
            If (DOCTOR034_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(141).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(DOCTOR034_CD,String)
            End If
            If (INSPECT035_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(142).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(INSPECT035_1,String)
            End If
            If (INSPECT035_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(143).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(INSPECT035_2,String)
            End If
            If (INSPECT035_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(144).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(144).Value = CType(INSPECT035_3,String)
            End If
            If (DOCTOR035_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(145).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(DOCTOR035_CD,String)
            End If
            If (INSPECT036_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(146).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(INSPECT036_1,String)
            End If
            If (INSPECT036_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(147).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(INSPECT036_2,String)
            End If
            If (INSPECT036_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(148).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(148).Value = CType(INSPECT036_3,String)
            End If
            If (DOCTOR036_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(149).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(DOCTOR036_CD,String)
            End If
            If (INSPECT037_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(150).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(INSPECT037_1,String)
            End If
            If (INSPECT037_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(151).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(INSPECT037_2,String)
            End If
            If (INSPECT037_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(152).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(152).Value = CType(INSPECT037_3,String)
            End If
            If (DOCTOR037_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(153).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(DOCTOR037_CD,String)
            End If
            If (INSPECT038_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(154).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(154).Value = CType(INSPECT038_1,String)
            End If
            If (INSPECT038_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(155).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(INSPECT038_2,String)
            End If
            If (INSPECT038_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(156).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(156).Value = CType(INSPECT038_3,String)
            End If
            If (DOCTOR038_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(157).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(DOCTOR038_CD,String)
            End If
            If (INSPECT039_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(158).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(158).Value = CType(INSPECT039_1,String)
            End If
            If (INSPECT039_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(159).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(INSPECT039_2,String)
            End If
            If (INSPECT039_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(160).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(160).Value = CType(INSPECT039_3,String)
            End If
            If (DOCTOR039_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(161).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(DOCTOR039_CD,String)
            End If
            If (INSPECT040_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(162).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(162).Value = CType(INSPECT040_1,String)
            End If
            If (INSPECT040_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(163).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(INSPECT040_2,String)
            End If
            If (INSPECT040_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(164).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(164).Value = CType(INSPECT040_3,String)
            End If
            If (DOCTOR040_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(165).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(DOCTOR040_CD,String)
            End If
            If (AUDITOR_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(166).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(166).Value = CType(AUDITOR_CD,String)
            End If
            If (FINISHING_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(FINISHING_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(167).Value = Global.System.DBNull.Value
            End If
            If (INSPECT_FINISHING_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(168).Value = CType(INSPECT_FINISHING_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(168).Value = Global.System.DBNull.Value
            End If
            If (LASTUPDUSER_CD Is Nothing) Then
                Throw New Global.System.ArgumentNullException("LASTUPDUSER_CD")
            Else
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(LASTUPDUSER_CD,String)
            End If
            If (LASTUPD_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(170).Value = CType(LASTUPD_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(170).Value = Global.System.DBNull.Value
            End If
            If (Original_PATIENT_NO Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_PATIENT_NO")
            Else
                Me.Adapter.UpdateCommand.Parameters(171).Value = CType(Original_PATIENT_NO,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(172).Value = CType(Original_HSP_HISTORY_NO,Integer)
            Me.Adapter.UpdateCommand.Parameters(173).Value = CType(Original_CH_NO,Integer)
            If (Original_INSPECT1_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(174).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(Original_INSPECT1_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(174).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(175).Value = Global.System.DBNull.Value
            End If
            If (Original_INSPECT2_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(176).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(Original_INSPECT2_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(176).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(177).Value = Global.System.DBNull.Value
            End If
            If (Original_INSPECT3_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(178).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(Original_INSPECT3_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(178).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(179).Value = Global.System.DBNull.Value
            End If
            If (Original_INSPECT001_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(180).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(181).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(180).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(Original_INSPECT001_1,String)
            End If
            If (Original_INSPECT001_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(182).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(183).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(182).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(Original_INSPECT001_2,String)
            End If
            If (Original_INSPECT001_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(184).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(185).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(184).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(Original_INSPECT001_3,String)
            End If
            If (Original_DOCTOR001_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(186).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(187).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(186).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(187).Value = CType(Original_DOCTOR001_CD,String)
            End If
            If (Original_INSPECT002_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(188).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(189).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(188).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(189).Value = CType(Original_INSPECT002_1,String)
            End If
            If (Original_INSPECT002_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(190).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(191).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(190).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(191).Value = CType(Original_INSPECT002_2,String)
            End If
            If (Original_INSPECT002_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(192).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(193).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(192).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(193).Value = CType(Original_INSPECT002_3,String)
            End If
            If (Original_DOCTOR002_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(194).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(195).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(194).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(195).Value = CType(Original_DOCTOR002_CD,String)
            End If
            If (Original_INSPECT003_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(196).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(197).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(196).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(197).Value = CType(Original_INSPECT003_1,String)
            End If
            If (Original_INSPECT003_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(198).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(199).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(198).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(199).Value = CType(Original_INSPECT003_2,String)
            End If
            If (Original_INSPECT003_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(200).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(201).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(200).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(201).Value = CType(Original_INSPECT003_3,String)
            End If
            If (Original_DOCTOR003_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(202).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(203).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(202).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(203).Value = CType(Original_DOCTOR003_CD,String)
            End If
            If (Original_INSPECT004_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(204).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(205).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(204).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(205).Value = CType(Original_INSPECT004_1,String)
            End If
            If (Original_INSPECT004_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(206).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(207).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(206).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(207).Value = CType(Original_INSPECT004_2,String)
            End If
            If (Original_INSPECT004_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(208).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(209).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(208).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(209).Value = CType(Original_INSPECT004_3,String)
            End If
            If (Original_DOCTOR004_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(210).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(211).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(210).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(211).Value = CType(Original_DOCTOR004_CD,String)
            End If
            If (Original_INSPECT005_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(212).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(213).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(212).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(213).Value = CType(Original_INSPECT005_1,String)
            End If
            If (Original_INSPECT005_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(214).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(215).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(214).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(215).Value = CType(Original_INSPECT005_2,String)
            End If
            If (Original_INSPECT005_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(216).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(217).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(216).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(217).Value = CType(Original_INSPECT005_3,String)
            End If
            If (Original_DOCTOR005_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(218).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(219).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(218).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(219).Value = CType(Original_DOCTOR005_CD,String)
            End If
            If (Original_INSPECT006_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(220).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(221).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(220).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(221).Value = CType(Original_INSPECT006_1,String)
            End If
            If (Original_INSPECT006_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(222).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(223).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(222).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(223).Value = CType(Original_INSPECT006_2,String)
            End If
            If (Original_INSPECT006_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(224).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(225).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(224).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(225).Value = CType(Original_INSPECT006_3,String)
            End If
            If (Original_DOCTOR006_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(226).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(227).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(226).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(227).Value = CType(Original_DOCTOR006_CD,String)
            End If
            If (Original_INSPECT007_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(228).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(229).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(228).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(229).Value = CType(Original_INSPECT007_1,String)
            End If
            If (Original_INSPECT007_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(230).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(231).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(230).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(231).Value = CType(Original_INSPECT007_2,String)
            End If
            If (Original_INSPECT007_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(232).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(233).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(232).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(233).Value = CType(Original_INSPECT007_3,String)
            End If
            If (Original_DOCTOR007_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(234).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(235).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(234).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(235).Value = CType(Original_DOCTOR007_CD,String)
            End If
            If (Original_INSPECT008_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(236).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(237).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(236).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(237).Value = CType(Original_INSPECT008_1,String)
            End If
            If (Original_INSPECT008_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(238).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(239).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(238).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(239).Value = CType(Original_INSPECT008_2,String)
            End If
            If (Original_INSPECT008_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(240).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(241).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(240).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(241).Value = CType(Original_INSPECT008_3,String)
            End If
            If (Original_DOCTOR008_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(242).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(243).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(242).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(243).Value = CType(Original_DOCTOR008_CD,String)
            End If
            If (Original_INSPECT009_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(244).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(245).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(244).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(245).Value = CType(Original_INSPECT009_1,String)
            End If
            If (Original_INSPECT009_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(246).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(247).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(246).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(247).Value = CType(Original_INSPECT009_2,String)
            End If
            If (Original_INSPECT009_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(248).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(249).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(248).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(249).Value = CType(Original_INSPECT009_3,String)
            End If
            If (Original_DOCTOR009_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(250).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(251).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(250).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(251).Value = CType(Original_DOCTOR009_CD,String)
            End If
            If (Original_INSPECT010_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(252).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(253).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(252).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(253).Value = CType(Original_INSPECT010_1,String)
            End If
            If (Original_INSPECT010_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(254).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(255).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(254).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(255).Value = CType(Original_INSPECT010_2,String)
            End If
            If (Original_INSPECT010_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(256).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(257).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(256).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(257).Value = CType(Original_INSPECT010_3,String)
            End If
            If (Original_DOCTOR010_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(258).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(259).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(258).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(259).Value = CType(Original_DOCTOR010_CD,String)
            End If
            If (Original_INSPECT011_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(260).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(261).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(260).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(261).Value = CType(Original_INSPECT011_1,String)
            End If
            If (Original_INSPECT011_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(262).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(263).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(262).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(263).Value = CType(Original_INSPECT011_2,String)
            End If
            If (Original_INSPECT011_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(264).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(265).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(264).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(265).Value = CType(Original_INSPECT011_3,String)
            End If
            If (Original_DOCTOR011_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(266).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(267).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(266).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(267).Value = CType(Original_DOCTOR011_CD,String)
            End If
            If (Original_INSPECT012_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(268).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(269).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(268).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(269).Value = CType(Original_INSPECT012_1,String)
            End If
            If (Original_INSPECT012_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(270).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(271).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(270).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(271).Value = CType(Original_INSPECT012_2,String)
            End If
            If (Original_INSPECT012_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(272).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(273).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(272).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(273).Value = CType(Original_INSPECT012_3,String)
            End If
            If (Original_DOCTOR012_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(274).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(275).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(274).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(275).Value = CType(Original_DOCTOR012_CD,String)
            End If
            If (Original_INSPECT013_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(276).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(277).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(276).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(277).Value = CType(Original_INSPECT013_1,String)
            End If
            If (Original_INSPECT013_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(278).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(279).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(278).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(279).Value = CType(Original_INSPECT013_2,String)
            End If
            If (Original_INSPECT013_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(280).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(281).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(280).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(281).Value = CType(Original_INSPECT013_3,String)
            End If
            If (Original_DOCTOR013_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(282).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(283).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(282).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(283).Value = CType(Original_DOCTOR013_CD,String)
            End If
            If (Original_INSPECT014_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(284).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(285).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(284).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(285).Value = CType(Original_INSPECT014_1,String)
            End If
            If (Original_INSPECT014_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(286).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(287).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(286).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(287).Value = CType(Original_INSPECT014_2,String)
            End If
            If (Original_INSPECT014_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(288).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(289).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(288).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(289).Value = CType(Original_INSPECT014_3,String)
            End If
            If (Original_DOCTOR014_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(290).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(291).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(290).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(291).Value = CType(Original_DOCTOR014_CD,String)
            End If
            If (Original_INSPECT015_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(292).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(293).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(292).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(293).Value = CType(Original_INSPECT015_1,String)
            End If
            If (Original_INSPECT015_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(294).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(295).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(294).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(295).Value = CType(Original_INSPECT015_2,String)
            End If
            If (Original_INSPECT015_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(296).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(297).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(296).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(297).Value = CType(Original_INSPECT015_3,String)
            End If
            If (Original_DOCTOR015_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(298).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(299).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(298).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(299).Value = CType(Original_DOCTOR015_CD,String)
            End If
            If (Original_INSPECT016_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(300).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(301).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(300).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(301).Value = CType(Original_INSPECT016_1,String)
            End If
            If (Original_INSPECT016_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(302).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(303).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(302).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(303).Value = CType(Original_INSPECT016_2,String)
            End If
            If (Original_INSPECT016_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(304).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(305).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(304).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(305).Value = CType(Original_INSPECT016_3,String)
            End If
            If (Original_DOCTOR016_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(306).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(307).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(306).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(307).Value = CType(Original_DOCTOR016_CD,String)
            End If
            If (Original_INSPECT017_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(308).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(309).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(308).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(309).Value = CType(Original_INSPECT017_1,String)
            End If
            If (Original_INSPECT017_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(310).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(311).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(310).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(311).Value = CType(Original_INSPECT017_2,String)
            End If
            If (Original_INSPECT017_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(312).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(313).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(312).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(313).Value = CType(Original_INSPECT017_3,String)
            End If
            If (Original_DOCTOR017_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(314).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(315).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(314).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(315).Value = CType(Original_DOCTOR017_CD,String)
            End If
            If (Original_INSPECT018_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(316).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(317).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(316).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(317).Value = CType(Original_INSPECT018_1,String)
            End If
            If (Original_INSPECT018_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(318).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(319).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(318).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(319).Value = CType(Original_INSPECT018_2,String)
            End If
            If (Original_INSPECT018_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(320).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(321).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(320).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(321).Value = CType(Original_INSPECT018_3,String)
            End If
            If (Original_DOCTOR018_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(322).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(323).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(322).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(323).Value = CType(Original_DOCTOR018_CD,String)
            End If
            If (Original_INSPECT019_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(324).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(325).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(324).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(325).Value = CType(Original_INSPECT019_1,String)
            End If
            If (Original_INSPECT019_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(326).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(327).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(326).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(327).Value = CType(Original_INSPECT019_2,String)
            End If
            If (Original_INSPECT019_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(328).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(329).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(328).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(329).Value = CType(Original_INSPECT019_3,String)
            End If
            If (Original_DOCTOR019_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(330).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(331).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(330).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(331).Value = CType(Original_DOCTOR019_CD,String)
            End If
            If (Original_INSPECT020_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(332).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(333).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(332).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(333).Value = CType(Original_INSPECT020_1,String)
            End If
            If (Original_INSPECT020_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(334).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(335).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(334).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(335).Value = CType(Original_INSPECT020_2,String)
            End If
            If (Original_INSPECT020_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(336).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(337).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(336).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(337).Value = CType(Original_INSPECT020_3,String)
            End If
            If (Original_DOCTOR020_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(338).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(339).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(338).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(339).Value = CType(Original_DOCTOR020_CD,String)
            End If
            If (Original_INSPECT021_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(340).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(341).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(340).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(341).Value = CType(Original_INSPECT021_1,String)
            End If
            If (Original_INSPECT021_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(342).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(343).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(342).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(343).Value = CType(Original_INSPECT021_2,String)
            End If
            If (Original_INSPECT021_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(344).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(345).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(344).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(345).Value = CType(Original_INSPECT021_3,String)
            End If
            If (Original_DOCTOR021_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(346).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(347).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(346).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(347).Value = CType(Original_DOCTOR021_CD,String)
            End If
            If (Original_INSPECT022_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(348).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(349).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(348).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(349).Value = CType(Original_INSPECT022_1,String)
            End If
            If (Original_INSPECT022_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(350).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(351).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(350).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(351).Value = CType(Original_INSPECT022_2,String)
            End If
            If (Original_INSPECT022_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(352).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(353).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(352).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(353).Value = CType(Original_INSPECT022_3,String)
            End If
            If (Original_DOCTOR022_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(354).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(355).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(354).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(355).Value = CType(Original_DOCTOR022_CD,String)
            End If
            If (Original_INSPECT023_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(356).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(357).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(356).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(357).Value = CType(Original_INSPECT023_1,String)
            End If
            If (Original_INSPECT023_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(358).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(359).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(358).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(359).Value = CType(Original_INSPECT023_2,String)
            End If
            If (Original_INSPECT023_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(360).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(361).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(360).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(361).Value = CType(Original_INSPECT023_3,String)
            End If
            If (Original_DOCTOR023_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(362).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(363).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(362).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(363).Value = CType(Original_DOCTOR023_CD,String)
            End If
            If (Original_INSPECT024_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(364).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(365).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(364).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(365).Value = CType(Original_INSPECT024_1,String)
            End If
            If (Original_INSPECT024_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(366).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(367).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(366).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(367).Value = CType(Original_INSPECT024_2,String)
            End If
            If (Original_INSPECT024_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(368).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(369).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(368).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(369).Value = CType(Original_INSPECT024_3,String)
            End If
            If (Original_DOCTOR024_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(370).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(371).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(370).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(371).Value = CType(Original_DOCTOR024_CD,String)
            End If
            If (Original_INSPECT025_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(372).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(373).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(372).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(373).Value = CType(Original_INSPECT025_1,String)
            End If
            If (Original_INSPECT025_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(374).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(375).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(374).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(375).Value = CType(Original_INSPECT025_2,String)
            End If
            If (Original_INSPECT025_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(376).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(377).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(376).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(377).Value = CType(Original_INSPECT025_3,String)
            End If
            If (Original_DOCTOR025_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(378).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(379).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(378).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(379).Value = CType(Original_DOCTOR025_CD,String)
            End If
            If (Original_INSPECT026_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(380).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(381).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(380).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(381).Value = CType(Original_INSPECT026_1,String)
            End If
            If (Original_INSPECT026_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(382).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(383).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(382).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(383).Value = CType(Original_INSPECT026_2,String)
            End If
            If (Original_INSPECT026_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(384).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(385).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(384).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(385).Value = CType(Original_INSPECT026_3,String)
            End If
            If (Original_DOCTOR026_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(386).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(387).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(386).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(387).Value = CType(Original_DOCTOR026_CD,String)
            End If
            If (Original_INSPECT027_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(388).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(389).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(388).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(389).Value = CType(Original_INSPECT027_1,String)
            End If
            If (Original_INSPECT027_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(390).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(391).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(390).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(391).Value = CType(Original_INSPECT027_2,String)
            End If
            If (Original_INSPECT027_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(392).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(393).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(392).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(393).Value = CType(Original_INSPECT027_3,String)
            End If
            If (Original_DOCTOR027_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(394).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(395).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(394).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(395).Value = CType(Original_DOCTOR027_CD,String)
            End If
            If (Original_INSPECT028_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(396).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(397).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(396).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(397).Value = CType(Original_INSPECT028_1,String)
            End If
            If (Original_INSPECT028_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(398).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(399).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(398).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(399).Value = CType(Original_INSPECT028_2,String)
            End If
            If (Original_INSPECT028_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(400).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(401).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(400).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(401).Value = CType(Original_INSPECT028_3,String)
            End If
            If (Original_DOCTOR028_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(402).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(403).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(402).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(403).Value = CType(Original_DOCTOR028_CD,String)
            End If
            If (Original_INSPECT029_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(404).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(405).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(404).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(405).Value = CType(Original_INSPECT029_1,String)
            End If
            If (Original_INSPECT029_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(406).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(407).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(406).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(407).Value = CType(Original_INSPECT029_2,String)
            End If
            If (Original_INSPECT029_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(408).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(409).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(408).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(409).Value = CType(Original_INSPECT029_3,String)
            End If
            If (Original_DOCTOR029_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(410).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(411).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(410).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(411).Value = CType(Original_DOCTOR029_CD,String)
            End If
            If (Original_INSPECT030_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(412).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(413).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(412).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(413).Value = CType(Original_INSPECT030_1,String)
            End If
            If (Original_INSPECT030_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(414).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(415).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(414).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(415).Value = CType(Original_INSPECT030_2,String)
            End If
            If (Original_INSPECT030_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(416).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(417).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(416).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(417).Value = CType(Original_INSPECT030_3,String)
            End If
            If (Original_DOCTOR030_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(418).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(419).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(418).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(419).Value = CType(Original_DOCTOR030_CD,String)
            End If
            If (Original_INSPECT031_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(420).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(421).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(420).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(421).Value = CType(Original_INSPECT031_1,String)
            End If
            If (Original_INSPECT031_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(422).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(423).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(422).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(423).Value = CType(Original_INSPECT031_2,String)
            End If
            If (Original_INSPECT031_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(424).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(425).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(424).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(425).Value = CType(Original_INSPECT031_3,String)
            End If
            If (Original_DOCTOR031_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(426).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(427).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(426).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(427).Value = CType(Original_DOCTOR031_CD,String)
            End If
            If (Original_INSPECT032_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(428).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(429).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(428).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(429).Value = CType(Original_INSPECT032_1,String)
            End If
            If (Original_INSPECT032_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(430).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(431).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(430).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(431).Value = CType(Original_INSPECT032_2,String)
            End If
            If (Original_INSPECT032_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(432).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(433).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(432).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(433).Value = CType(Original_INSPECT032_3,String)
            End If
            If (Original_DOCTOR032_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(434).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(435).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(434).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(435).Value = CType(Original_DOCTOR032_CD,String)
            End If
            If (Original_INSPECT033_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(436).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(437).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(436).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(437).Value = CType(Original_INSPECT033_1,String)
            End If
            If (Original_INSPECT033_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(438).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(439).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(438).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(439).Value = CType(Original_INSPECT033_2,String)
            End If
            If (Original_INSPECT033_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(440).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(441).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(440).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(441).Value = CType(Original_INSPECT033_3,String)
            End If
            If (Original_DOCTOR033_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(442).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(443).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(442).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(443).Value = CType(Original_DOCTOR033_CD,String)
            End If
            If (Original_INSPECT034_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(444).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(445).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(444).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(445).Value = CType(Original_INSPECT034_1,String)
            End If
            If (Original_INSPECT034_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(446).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(447).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(446).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(447).Value = CType(Original_INSPECT034_2,String)
            End If
            If (Original_INSPECT034_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(448).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(449).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(448).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(449).Value = CType(Original_INSPECT034_3,String)
            End If
            If (Original_DOCTOR034_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(450).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(451).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(450).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(451).Value = CType(Original_DOCTOR034_CD,String)
            End If
            If (Original_INSPECT035_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(452).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(453).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(452).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(453).Value = CType(Original_INSPECT035_1,String)
            End If
            If (Original_INSPECT035_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(454).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(455).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(454).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(455).Value = CType(Original_INSPECT035_2,String)
            End If
            If (Original_INSPECT035_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(456).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(457).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(456).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(457).Value = CType(Original_INSPECT035_3,String)
            End If
            If (Original_DOCTOR035_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(458).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(459).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(458).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(459).Value = CType(Original_DOCTOR035_CD,String)
            End If
            If (Original_INSPECT036_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(460).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(461).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(460).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(461).Value = CType(Original_INSPECT036_1,String)
            End If
            If (Original_INSPECT036_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(462).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(463).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(462).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(463).Value = CType(Original_INSPECT036_2,String)
            End If
            If (Original_INSPECT036_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(464).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(465).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(464).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(465).Value = CType(Original_INSPECT036_3,String)
            End If
            If (Original_DOCTOR036_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(466).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(467).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(466).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(467).Value = CType(Original_DOCTOR036_CD,String)
            End If
            If (Original_INSPECT037_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(468).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(469).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(468).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(469).Value = CType(Original_INSPECT037_1,String)
            End If
            If (Original_INSPECT037_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(470).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(471).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(470).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(471).Value = CType(Original_INSPECT037_2,String)
            End If
            If (Original_INSPECT037_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(472).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(473).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(472).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(473).Value = CType(Original_INSPECT037_3,String)
            End If
            If (Original_DOCTOR037_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(474).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(475).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(474).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(475).Value = CType(Original_DOCTOR037_CD,String)
            End If
            If (Original_INSPECT038_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(476).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(477).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(476).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(477).Value = CType(Original_INSPECT038_1,String)
            End If
            If (Original_INSPECT038_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(478).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(479).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(478).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(479).Value = CType(Original_INSPECT038_2,String)
            End If
            If (Original_INSPECT038_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(480).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(481).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(480).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(481).Value = CType(Original_INSPECT038_3,String)
            End If
            If (Original_DOCTOR038_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(482).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(483).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(482).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(483).Value = CType(Original_DOCTOR038_CD,String)
            End If
            If (Original_INSPECT039_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(484).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(485).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(484).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(485).Value = CType(Original_INSPECT039_1,String)
            End If
            If (Original_INSPECT039_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(486).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(487).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(486).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(487).Value = CType(Original_INSPECT039_2,String)
            End If
            If (Original_INSPECT039_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(488).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(489).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(488).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(489).Value = CType(Original_INSPECT039_3,String)
            End If
            If (Original_DOCTOR039_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(490).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(491).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(490).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(491).Value = CType(Original_DOCTOR039_CD,String)
            End If
            If (Original_INSPECT040_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(492).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(493).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(492).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(493).Value = CType(Original_INSPECT040_1,String)
            End If
            If (Original_INSPECT040_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(494).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(495).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(494).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(495).Value = CType(Original_INSPECT040_2,String)
            End If
            If (Original_INSPECT040_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(496).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(497).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(496).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(497).Value = CType(Original_INSPECT040_3,String)
            End If
            If (Original_DOCTOR040_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(498).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(499).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(498).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(499).Value = CType(Original_DOCTOR040_CD,String)
            End If
            If (Original_AUDITOR_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(500).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(501).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(500).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(501).Value = CType(Original_AUDITOR_CD,String)
            End If
            If (Original_FINISHING_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(502).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(503).Value = CType(Original_FINISHING_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(502).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(503).Value = Global.System.DBNull.Value
            End If
            If (Original_INSPECT_FINISHING_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(504).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(505).Value = CType(Original_INSPECT_FINISHING_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(504).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(505).Value = Global.System.DBNull.Value
            End If
            If (Original_LASTUPDUSER_CD Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_LASTUPDUSER_CD")
            Else
                Me.Adapter.UpdateCommand.Parameters(506).Value = CType(Original_LASTUPDUSER_CD,String)
            End If
            If (Original_LASTUPD_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(507).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(508).Value = CType(Original_LASTUPD_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(507).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(508).Value = Global.System.DBNull.Value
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
