Option Strict Off
Option Explicit On

Namespace LORRIRIA_INSPECTDataSetTableAdapters

    Partial Public Class LORRIRIA_INSPECTTableAdapter
        Inherits Common.TableAdapterBase(Of LORRIRIA_INSPECTDataSet.LORRIRIA_INSPECTDataTable)

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Overloads Overridable Function Update( _
                            ByVal INSPECT1_DT As Global.System.Nullable(Of Date), _
                            ByVal INSPECT2_DT As Global.System.Nullable(Of Date), _
                            ByVal INSPECT3_DT As Global.System.Nullable(Of Date), _
                            ByVal INSPECT001_1 As String, _
                            ByVal INSPECT001_2 As String, _
                            ByVal INSPECT001_3 As String, _
                            ByVal DOCTOR001_CD As String, _
                            ByVal INSPECT002_1 As String, _
                            ByVal INSPECT002_2 As String, _
                            ByVal INSPECT002_3 As String, _
                            ByVal DOCTOR002_CD As String, _
                            ByVal INSPECT003_1 As String, _
                            ByVal INSPECT003_2 As String, _
                            ByVal INSPECT003_3 As String, _
                            ByVal DOCTOR003_CD As String, _
                            ByVal INSPECT004_1 As String, _
                            ByVal INSPECT004_2 As String, _
                            ByVal INSPECT004_3 As String, _
                            ByVal DOCTOR004_CD As String, _
                            ByVal INSPECT005_1 As String, _
                            ByVal INSPECT005_2 As String, _
                            ByVal INSPECT005_3 As String, _
                            ByVal DOCTOR005_CD As String, _
                            ByVal INSPECT006_1 As String, _
                            ByVal INSPECT006_2 As String, _
                            ByVal INSPECT006_3 As String, _
                            ByVal DOCTOR006_CD As String, _
                            ByVal INSPECT007_1 As String, _
                            ByVal INSPECT007_2 As String, _
                            ByVal INSPECT007_3 As String, _
                            ByVal DOCTOR007_CD As String, _
                            ByVal INSPECT008_1 As String, _
                            ByVal INSPECT008_2 As String, _
                            ByVal INSPECT008_3 As String, _
                            ByVal DOCTOR008_CD As String, _
                            ByVal INSPECT009_1 As String, _
                            ByVal INSPECT009_2 As String, _
                            ByVal INSPECT009_3 As String, _
                            ByVal DOCTOR009_CD As String, _
                            ByVal INSPECT010_1 As String, _
                            ByVal INSPECT010_2 As String, _
                            ByVal INSPECT010_3 As String, _
                            ByVal DOCTOR010_CD As String, _
                            ByVal INSPECT011_1 As String, _
                            ByVal INSPECT011_2 As String, _
                            ByVal INSPECT011_3 As String, _
                            ByVal DOCTOR011_CD As String, _
                            ByVal INSPECT012_1 As String, _
                            ByVal INSPECT012_2 As String, _
                            ByVal INSPECT012_3 As String, _
                            ByVal DOCTOR012_CD As String, _
                            ByVal INSPECT013_1 As String, _
                            ByVal INSPECT013_2 As String, _
                            ByVal INSPECT013_3 As String, _
                            ByVal DOCTOR013_CD As String, _
                            ByVal INSPECT014_1 As String, _
                            ByVal INSPECT014_2 As String, _
                            ByVal INSPECT014_3 As String, _
                            ByVal DOCTOR014_CD As String, _
                            ByVal INSPECT015_1 As String, _
                            ByVal INSPECT015_2 As String, _
                            ByVal INSPECT015_3 As String, _
                            ByVal DOCTOR015_CD As String, _
                            ByVal INSPECT016_1 As String, _
                            ByVal INSPECT016_2 As String, _
                            ByVal INSPECT016_3 As String, _
                            ByVal DOCTOR016_CD As String, _
                            ByVal INSPECT017_1 As String, _
                            ByVal INSPECT017_2 As String, _
                            ByVal INSPECT017_3 As String, _
                            ByVal DOCTOR017_CD As String, _
                            ByVal INSPECT018_1 As String, _
                            ByVal INSPECT018_2 As String, _
                            ByVal INSPECT018_3 As String, _
                            ByVal DOCTOR018_CD As String, _
                            ByVal INSPECT019_1 As String, _
                            ByVal INSPECT019_2 As String, _
                            ByVal INSPECT019_3 As String, _
                            ByVal DOCTOR019_CD As String, _
                            ByVal INSPECT020_1 As String, _
                            ByVal INSPECT020_2 As String, _
                            ByVal INSPECT020_3 As String, _
                            ByVal DOCTOR020_CD As String, _
                            ByVal INSPECT021_1 As String, _
                            ByVal INSPECT021_2 As String, _
                            ByVal INSPECT021_3 As String, _
                            ByVal DOCTOR021_CD As String, _
                            ByVal INSPECT022_1 As String, _
                            ByVal INSPECT022_2 As String, _
                            ByVal INSPECT022_3 As String, _
                            ByVal DOCTOR022_CD As String, _
                            ByVal INSPECT023_1 As String, _
                            ByVal INSPECT023_2 As String, _
                            ByVal INSPECT023_3 As String, _
                            ByVal DOCTOR023_CD As String, _
                            ByVal INSPECT024_1 As String, _
                            ByVal INSPECT024_2 As String, _
                            ByVal INSPECT024_3 As String, _
                            ByVal DOCTOR024_CD As String, _
                            ByVal INSPECT025_1 As String, _
                            ByVal INSPECT025_2 As String, _
                            ByVal INSPECT025_3 As String, _
                            ByVal DOCTOR025_CD As String, _
                            ByVal INSPECT026_1 As String, _
                            ByVal INSPECT026_2 As String, _
                            ByVal INSPECT026_3 As String, _
                            ByVal DOCTOR026_CD As String, _
                            ByVal INSPECT027_1 As String, _
                            ByVal INSPECT027_2 As String, _
                            ByVal INSPECT027_3 As String, _
                            ByVal DOCTOR027_CD As String, _
                            ByVal INSPECT028_1 As String, _
                            ByVal INSPECT028_2 As String, _
                            ByVal INSPECT028_3 As String, _
                            ByVal DOCTOR028_CD As String, _
                            ByVal INSPECT029_1 As String, _
                            ByVal INSPECT029_2 As String, _
                            ByVal INSPECT029_3 As String, _
                            ByVal DOCTOR029_CD As String, _
                            ByVal INSPECT030_1 As String, _
                            ByVal INSPECT030_2 As String, _
                            ByVal INSPECT030_3 As String, _
                            ByVal DOCTOR030_CD As String, _
                            ByVal INSPECT031_1 As String, _
                            ByVal INSPECT031_2 As String, _
                            ByVal INSPECT031_3 As String, _
                            ByVal DOCTOR031_CD As String, _
                            ByVal INSPECT032_1 As String, _
                            ByVal INSPECT032_2 As String, _
                            ByVal INSPECT032_3 As String, _
                            ByVal DOCTOR032_CD As String, _
                            ByVal INSPECT033_1 As String, _
                            ByVal INSPECT033_2 As String, _
                            ByVal INSPECT033_3 As String, _
                            ByVal DOCTOR033_CD As String, _
                            ByVal INSPECT034_1 As String, _
                            ByVal INSPECT034_2 As String, _
                            ByVal INSPECT034_3 As String, _
                            ByVal DOCTOR034_CD As String, _
                            ByVal INSPECT035_1 As String, _
                            ByVal INSPECT035_2 As String, _
                            ByVal INSPECT035_3 As String, _
                            ByVal DOCTOR035_CD As String, _
                            ByVal INSPECT036_1 As String, _
                            ByVal INSPECT036_2 As String, _
                            ByVal INSPECT036_3 As String, _
                            ByVal DOCTOR036_CD As String, _
                            ByVal INSPECT037_1 As String, _
                            ByVal INSPECT037_2 As String, _
                            ByVal INSPECT037_3 As String, _
                            ByVal DOCTOR037_CD As String, _
                            ByVal INSPECT038_1 As String, _
                            ByVal INSPECT038_2 As String, _
                            ByVal INSPECT038_3 As String, _
                            ByVal DOCTOR038_CD As String, _
                            ByVal INSPECT039_1 As String, _
                            ByVal INSPECT039_2 As String, _
                            ByVal INSPECT039_3 As String, _
                            ByVal DOCTOR039_CD As String, _
                            ByVal INSPECT040_1 As String, _
                            ByVal INSPECT040_2 As String, _
                            ByVal INSPECT040_3 As String, _
                            ByVal DOCTOR040_CD As String, _
                            ByVal AUDITOR_CD As String, _
                            ByVal FINISHING_FLG As Global.System.Nullable(Of Integer), _
                            ByVal INSPECT_FINISHING_DT As Global.System.Nullable(Of Date), _
                            ByVal LASTUPDUSER_CD As String, _
                            ByVal LASTUPD_DT As Global.System.Nullable(Of Date), _
                            ByVal Original_PATIENT_NO As String, _
                            ByVal Original_HSP_HISTORY_NO As Integer, _
                            ByVal Original_CH_NO As Integer, _
                            ByVal Original_INSPECT1_DT As Global.System.Nullable(Of Date), _
                            ByVal Original_INSPECT2_DT As Global.System.Nullable(Of Date), _
                            ByVal Original_INSPECT3_DT As Global.System.Nullable(Of Date), _
                            ByVal Original_INSPECT001_1 As String, _
                            ByVal Original_INSPECT001_2 As String, _
                            ByVal Original_INSPECT001_3 As String, _
                            ByVal Original_DOCTOR001_CD As String, _
                            ByVal Original_INSPECT002_1 As String, _
                            ByVal Original_INSPECT002_2 As String, _
                            ByVal Original_INSPECT002_3 As String, _
                            ByVal Original_DOCTOR002_CD As String, _
                            ByVal Original_INSPECT003_1 As String, _
                            ByVal Original_INSPECT003_2 As String, _
                            ByVal Original_INSPECT003_3 As String, _
                            ByVal Original_DOCTOR003_CD As String, _
                            ByVal Original_INSPECT004_1 As String, _
                            ByVal Original_INSPECT004_2 As String, _
                            ByVal Original_INSPECT004_3 As String, _
                            ByVal Original_DOCTOR004_CD As String, _
                            ByVal Original_INSPECT005_1 As String, _
                            ByVal Original_INSPECT005_2 As String, _
                            ByVal Original_INSPECT005_3 As String, _
                            ByVal Original_DOCTOR005_CD As String, _
                            ByVal Original_INSPECT006_1 As String, _
                            ByVal Original_INSPECT006_2 As String, _
                            ByVal Original_INSPECT006_3 As String, _
                            ByVal Original_DOCTOR006_CD As String, _
                            ByVal Original_INSPECT007_1 As String, _
                            ByVal Original_INSPECT007_2 As String, _
                            ByVal Original_INSPECT007_3 As String, _
                            ByVal Original_DOCTOR007_CD As String, _
                            ByVal Original_INSPECT008_1 As String, _
                            ByVal Original_INSPECT008_2 As String, _
                            ByVal Original_INSPECT008_3 As String, _
                            ByVal Original_DOCTOR008_CD As String, _
                            ByVal Original_INSPECT009_1 As String, _
                            ByVal Original_INSPECT009_2 As String, _
                            ByVal Original_INSPECT009_3 As String, _
                            ByVal Original_DOCTOR009_CD As String, _
                            ByVal Original_INSPECT010_1 As String, _
                            ByVal Original_INSPECT010_2 As String, _
                            ByVal Original_INSPECT010_3 As String, _
                            ByVal Original_DOCTOR010_CD As String, _
                            ByVal Original_INSPECT011_1 As String, _
                            ByVal Original_INSPECT011_2 As String, _
                            ByVal Original_INSPECT011_3 As String, _
                            ByVal Original_DOCTOR011_CD As String, _
                            ByVal Original_INSPECT012_1 As String, _
                            ByVal Original_INSPECT012_2 As String, _
                            ByVal Original_INSPECT012_3 As String, _
                            ByVal Original_DOCTOR012_CD As String, _
                            ByVal Original_INSPECT013_1 As String, _
                            ByVal Original_INSPECT013_2 As String, _
                            ByVal Original_INSPECT013_3 As String, _
                            ByVal Original_DOCTOR013_CD As String, _
                            ByVal Original_INSPECT014_1 As String, _
                            ByVal Original_INSPECT014_2 As String, _
                            ByVal Original_INSPECT014_3 As String, _
                            ByVal Original_DOCTOR014_CD As String, _
                            ByVal Original_INSPECT015_1 As String, _
                            ByVal Original_INSPECT015_2 As String, _
                            ByVal Original_INSPECT015_3 As String, _
                            ByVal Original_DOCTOR015_CD As String, _
                            ByVal Original_INSPECT016_1 As String, _
                            ByVal Original_INSPECT016_2 As String, _
                            ByVal Original_INSPECT016_3 As String, _
                            ByVal Original_DOCTOR016_CD As String, _
                            ByVal Original_INSPECT017_1 As String, _
                            ByVal Original_INSPECT017_2 As String, _
                            ByVal Original_INSPECT017_3 As String, _
                            ByVal Original_DOCTOR017_CD As String, _
                            ByVal Original_INSPECT018_1 As String, _
                            ByVal Original_INSPECT018_2 As String, _
                            ByVal Original_INSPECT018_3 As String, _
                            ByVal Original_DOCTOR018_CD As String, _
                            ByVal Original_INSPECT019_1 As String, _
                            ByVal Original_INSPECT019_2 As String, _
                            ByVal Original_INSPECT019_3 As String, _
                            ByVal Original_DOCTOR019_CD As String, _
                            ByVal Original_INSPECT020_1 As String, _
                            ByVal Original_INSPECT020_2 As String, _
                            ByVal Original_INSPECT020_3 As String, _
                            ByVal Original_DOCTOR020_CD As String, _
                            ByVal Original_INSPECT021_1 As String, _
                            ByVal Original_INSPECT021_2 As String, _
                            ByVal Original_INSPECT021_3 As String, _
                            ByVal Original_DOCTOR021_CD As String, _
                            ByVal Original_INSPECT022_1 As String, _
                            ByVal Original_INSPECT022_2 As String, _
                            ByVal Original_INSPECT022_3 As String, _
                            ByVal Original_DOCTOR022_CD As String, _
                            ByVal Original_INSPECT023_1 As String, _
                            ByVal Original_INSPECT023_2 As String, _
                            ByVal Original_INSPECT023_3 As String, _
                            ByVal Original_DOCTOR023_CD As String, _
                            ByVal Original_INSPECT024_1 As String, _
                            ByVal Original_INSPECT024_2 As String, _
                            ByVal Original_INSPECT024_3 As String, _
                            ByVal Original_DOCTOR024_CD As String, _
                            ByVal Original_INSPECT025_1 As String, _
                            ByVal Original_INSPECT025_2 As String, _
                            ByVal Original_INSPECT025_3 As String, _
                            ByVal Original_DOCTOR025_CD As String, _
                            ByVal Original_INSPECT026_1 As String, _
                            ByVal Original_INSPECT026_2 As String, _
                            ByVal Original_INSPECT026_3 As String, _
                            ByVal Original_DOCTOR026_CD As String, _
                            ByVal Original_INSPECT027_1 As String, _
                            ByVal Original_INSPECT027_2 As String, _
                            ByVal Original_INSPECT027_3 As String, _
                            ByVal Original_DOCTOR027_CD As String, _
                            ByVal Original_INSPECT028_1 As String, _
                            ByVal Original_INSPECT028_2 As String, _
                            ByVal Original_INSPECT028_3 As String, _
                            ByVal Original_DOCTOR028_CD As String, _
                            ByVal Original_INSPECT029_1 As String, _
                            ByVal Original_INSPECT029_2 As String, _
                            ByVal Original_INSPECT029_3 As String, _
                            ByVal Original_DOCTOR029_CD As String, _
                            ByVal Original_INSPECT030_1 As String, _
                            ByVal Original_INSPECT030_2 As String, _
                            ByVal Original_INSPECT030_3 As String, _
                            ByVal Original_DOCTOR030_CD As String, _
                            ByVal Original_INSPECT031_1 As String, _
                            ByVal Original_INSPECT031_2 As String, _
                            ByVal Original_INSPECT031_3 As String, _
                            ByVal Original_DOCTOR031_CD As String, _
                            ByVal Original_INSPECT032_1 As String, _
                            ByVal Original_INSPECT032_2 As String, _
                            ByVal Original_INSPECT032_3 As String, _
                            ByVal Original_DOCTOR032_CD As String, _
                            ByVal Original_INSPECT033_1 As String, _
                            ByVal Original_INSPECT033_2 As String, _
                            ByVal Original_INSPECT033_3 As String, _
                            ByVal Original_DOCTOR033_CD As String, _
                            ByVal Original_INSPECT034_1 As String, _
                            ByVal Original_INSPECT034_2 As String, _
                            ByVal Original_INSPECT034_3 As String, _
                            ByVal Original_DOCTOR034_CD As String, _
                            ByVal Original_INSPECT035_1 As String, _
                            ByVal Original_INSPECT035_2 As String, _
                            ByVal Original_INSPECT035_3 As String, _
                            ByVal Original_DOCTOR035_CD As String, _
                            ByVal Original_INSPECT036_1 As String, _
                            ByVal Original_INSPECT036_2 As String, _
                            ByVal Original_INSPECT036_3 As String, _
                            ByVal Original_DOCTOR036_CD As String, _
                            ByVal Original_INSPECT037_1 As String, _
                            ByVal Original_INSPECT037_2 As String, _
                            ByVal Original_INSPECT037_3 As String, _
                            ByVal Original_DOCTOR037_CD As String, _
                            ByVal Original_INSPECT038_1 As String, _
                            ByVal Original_INSPECT038_2 As String, _
                            ByVal Original_INSPECT038_3 As String, _
                            ByVal Original_DOCTOR038_CD As String, _
                            ByVal Original_INSPECT039_1 As String, _
                            ByVal Original_INSPECT039_2 As String, _
                            ByVal Original_INSPECT039_3 As String, _
                            ByVal Original_DOCTOR039_CD As String, _
                            ByVal Original_INSPECT040_1 As String, _
                            ByVal Original_INSPECT040_2 As String, _
                            ByVal Original_INSPECT040_3 As String, _
                            ByVal Original_DOCTOR040_CD As String, _
                            ByVal Original_AUDITOR_CD As String, _
                            ByVal Original_FINISHING_FLG As Global.System.Nullable(Of Integer), _
                            ByVal Original_INSPECT_FINISHING_DT As Global.System.Nullable(Of Date), _
                            ByVal Original_LASTUPDUSER_CD As String, _
                            ByVal Original_LASTUPD_DT As Global.System.Nullable(Of Date)) As Integer
            Return Me.Update(Original_PATIENT_NO, Original_HSP_HISTORY_NO, Original_CH_NO, INSPECT1_DT, _
                        INSPECT2_DT, INSPECT3_DT, INSPECT001_1, INSPECT001_2, INSPECT001_3, _
                        DOCTOR001_CD, INSPECT002_1, INSPECT002_2, INSPECT002_3, DOCTOR002_CD, _
                        INSPECT003_1, INSPECT003_2, INSPECT003_3, DOCTOR003_CD, INSPECT004_1, _
                        INSPECT004_2, INSPECT004_3, DOCTOR004_CD, INSPECT005_1, INSPECT005_2, _
                        INSPECT005_3, DOCTOR005_CD, INSPECT006_1, INSPECT006_2, INSPECT006_3, _
                        DOCTOR006_CD, INSPECT007_1, INSPECT007_2, INSPECT007_3, DOCTOR007_CD, _
                        INSPECT008_1, INSPECT008_2, INSPECT008_3, DOCTOR008_CD, INSPECT009_1, _
                        INSPECT009_2, INSPECT009_3, DOCTOR009_CD, INSPECT010_1, INSPECT010_2, _
                        INSPECT010_3, DOCTOR010_CD, INSPECT011_1, INSPECT011_2, INSPECT011_3, _
                        DOCTOR011_CD, INSPECT012_1, INSPECT012_2, INSPECT012_3, DOCTOR012_CD, _
                        INSPECT013_1, INSPECT013_2, INSPECT013_3, DOCTOR013_CD, INSPECT014_1, _
                        INSPECT014_2, INSPECT014_3, DOCTOR014_CD, INSPECT015_1, INSPECT015_2, _
                        INSPECT015_3, DOCTOR015_CD, INSPECT016_1, INSPECT016_2, INSPECT016_3, _
                        DOCTOR016_CD, INSPECT017_1, INSPECT017_2, INSPECT017_3, DOCTOR017_CD, _
                        INSPECT018_1, INSPECT018_2, INSPECT018_3, DOCTOR018_CD, INSPECT019_1, _
                        INSPECT019_2, INSPECT019_3, DOCTOR019_CD, INSPECT020_1, INSPECT020_2, _
                        INSPECT020_3, DOCTOR020_CD, INSPECT021_1, INSPECT021_2, INSPECT021_3, _
                        DOCTOR021_CD, INSPECT022_1, INSPECT022_2, INSPECT022_3, DOCTOR022_CD, _
                        INSPECT023_1, INSPECT023_2, INSPECT023_3, DOCTOR023_CD, INSPECT024_1, _
                        INSPECT024_2, INSPECT024_3, DOCTOR024_CD, INSPECT025_1, INSPECT025_2, _
                        INSPECT025_3, DOCTOR025_CD, INSPECT026_1, INSPECT026_2, INSPECT026_3, _
                        DOCTOR026_CD, INSPECT027_1, INSPECT027_2, INSPECT027_3, DOCTOR027_CD, _
                        INSPECT028_1, INSPECT028_2, INSPECT028_3, DOCTOR028_CD, INSPECT029_1, _
                        INSPECT029_2, INSPECT029_3, DOCTOR029_CD, INSPECT030_1, INSPECT030_2, _
                        INSPECT030_3, DOCTOR030_CD, INSPECT031_1, INSPECT031_2, INSPECT031_3, _
                        DOCTOR031_CD, INSPECT032_1, INSPECT032_2, INSPECT032_3, DOCTOR032_CD, _
                        INSPECT033_1, INSPECT033_2, INSPECT033_3, DOCTOR033_CD, INSPECT034_1, _
                        INSPECT034_2, INSPECT034_3, DOCTOR034_CD, INSPECT035_1, INSPECT035_2, _
                        INSPECT035_3, DOCTOR035_CD, INSPECT036_1, INSPECT036_2, INSPECT036_3, _
                        DOCTOR036_CD, INSPECT037_1, INSPECT037_2, INSPECT037_3, DOCTOR037_CD, _
                        INSPECT038_1, INSPECT038_2, INSPECT038_3, DOCTOR038_CD, INSPECT039_1, _
                        INSPECT039_2, INSPECT039_3, DOCTOR039_CD, INSPECT040_1, INSPECT040_2, _
                        INSPECT040_3, DOCTOR040_CD, AUDITOR_CD, FINISHING_FLG, INSPECT_FINISHING_DT, _
                        LASTUPDUSER_CD, LASTUPD_DT, Original_PATIENT_NO, Original_HSP_HISTORY_NO, Original_CH_NO, _
                        Original_INSPECT1_DT, Original_INSPECT2_DT, Original_INSPECT3_DT, Original_INSPECT001_1, Original_INSPECT001_2, _
                        Original_INSPECT001_3, Original_DOCTOR001_CD, Original_INSPECT002_1, Original_INSPECT002_2, Original_INSPECT002_3, _
                        Original_DOCTOR002_CD, Original_INSPECT003_1, Original_INSPECT003_2, Original_INSPECT003_3, Original_DOCTOR003_CD, _
                        Original_INSPECT004_1, Original_INSPECT004_2, Original_INSPECT004_3, Original_DOCTOR004_CD, Original_INSPECT005_1, _
                        Original_INSPECT005_2, Original_INSPECT005_3, Original_DOCTOR005_CD, Original_INSPECT006_1, Original_INSPECT006_2, _
                        Original_INSPECT006_3, Original_DOCTOR006_CD, Original_INSPECT007_1, Original_INSPECT007_2, Original_INSPECT007_3, _
                        Original_DOCTOR007_CD, Original_INSPECT008_1, Original_INSPECT008_2, Original_INSPECT008_3, Original_DOCTOR008_CD, _
                        Original_INSPECT009_1, Original_INSPECT009_2, Original_INSPECT009_3, Original_DOCTOR009_CD, Original_INSPECT010_1, _
                        Original_INSPECT010_2, Original_INSPECT010_3, Original_DOCTOR010_CD, Original_INSPECT011_1, Original_INSPECT011_2, _
                        Original_INSPECT011_3, Original_DOCTOR011_CD, Original_INSPECT012_1, Original_INSPECT012_2, Original_INSPECT012_3, _
                        Original_DOCTOR012_CD, Original_INSPECT013_1, Original_INSPECT013_2, Original_INSPECT013_3, Original_DOCTOR013_CD, _
                        Original_INSPECT014_1, Original_INSPECT014_2, Original_INSPECT014_3, Original_DOCTOR014_CD, Original_INSPECT015_1, _
                        Original_INSPECT015_2, Original_INSPECT015_3, Original_DOCTOR015_CD, Original_INSPECT016_1, Original_INSPECT016_2, _
                        Original_INSPECT016_3, Original_DOCTOR016_CD, Original_INSPECT017_1, Original_INSPECT017_2, Original_INSPECT017_3, _
                        Original_DOCTOR017_CD, Original_INSPECT018_1, Original_INSPECT018_2, Original_INSPECT018_3, Original_DOCTOR018_CD, _
                        Original_INSPECT019_1, Original_INSPECT019_2, Original_INSPECT019_3, Original_DOCTOR019_CD, Original_INSPECT020_1, _
                        Original_INSPECT020_2, Original_INSPECT020_3, Original_DOCTOR020_CD, Original_INSPECT021_1, Original_INSPECT021_2, _
                        Original_INSPECT021_3, Original_DOCTOR021_CD, Original_INSPECT022_1, Original_INSPECT022_2, Original_INSPECT022_3, _
                        Original_DOCTOR022_CD, Original_INSPECT023_1, Original_INSPECT023_2, Original_INSPECT023_3, Original_DOCTOR023_CD, _
                        Original_INSPECT024_1, Original_INSPECT024_2, Original_INSPECT024_3, Original_DOCTOR024_CD, Original_INSPECT025_1, _
                        Original_INSPECT025_2, Original_INSPECT025_3, Original_DOCTOR025_CD, Original_INSPECT026_1, Original_INSPECT026_2, _
                        Original_INSPECT026_3, Original_DOCTOR026_CD, Original_INSPECT027_1, Original_INSPECT027_2, Original_INSPECT027_3, _
                        Original_DOCTOR027_CD, Original_INSPECT028_1, Original_INSPECT028_2, Original_INSPECT028_3, Original_DOCTOR028_CD, _
                        Original_INSPECT029_1, Original_INSPECT029_2, Original_INSPECT029_3, Original_DOCTOR029_CD, Original_INSPECT030_1, _
                        Original_INSPECT030_2, Original_INSPECT030_3, Original_DOCTOR030_CD, Original_INSPECT031_1, Original_INSPECT031_2, _
                        Original_INSPECT031_3, Original_DOCTOR031_CD, Original_INSPECT032_1, Original_INSPECT032_2, Original_INSPECT032_3, _
                        Original_DOCTOR032_CD, Original_INSPECT033_1, Original_INSPECT033_2, Original_INSPECT033_3, Original_DOCTOR033_CD, _
                        Original_INSPECT034_1, Original_INSPECT034_2, Original_INSPECT034_3, Original_DOCTOR034_CD, Original_INSPECT035_1, _
                        Original_INSPECT035_2, Original_INSPECT035_3, Original_DOCTOR035_CD, Original_INSPECT036_1, Original_INSPECT036_2, _
                        Original_INSPECT036_3, Original_DOCTOR036_CD, Original_INSPECT037_1, Original_INSPECT037_2, Original_INSPECT037_3, _
                        Original_DOCTOR037_CD, Original_INSPECT038_1, Original_INSPECT038_2, Original_INSPECT038_3, Original_DOCTOR038_CD, _
                        Original_INSPECT039_1, Original_INSPECT039_2, Original_INSPECT039_3, Original_DOCTOR039_CD, Original_INSPECT040_1, _
                        Original_INSPECT040_2, Original_INSPECT040_3, Original_DOCTOR040_CD, Original_AUDITOR_CD, Original_FINISHING_FLG, _
                        Original_INSPECT_FINISHING_DT, Original_LASTUPDUSER_CD, Original_LASTUPD_DT)
        End Function

        Public Function GetAdapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Return Me.Adapter
        End Function

    End Class

End Namespace
