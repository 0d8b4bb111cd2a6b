Option Strict Off
Option Explicit On

Namespace LORRIRIA_MED_COSTDataSetTableAdapters
    
    Partial Public Class LORRIRIA_MED_COSTTableAdapter
        Inherits Common.TableAdapterBase(Of LORRIRIA_MED_COSTDataSet.LORRIRIA_MED_COSTDataTable)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal PATIENT_NO As String, ByVal HSP_HISTORY_NO As Integer, ByVal CH_NO As Integer, ByVal MED_COST01 As Global.System.Nullable(Of Integer), ByVal MED_COST02 As Global.System.Nullable(Of Integer), ByVal MED_COST03 As Global.System.Nullable(Of Integer), ByVal MED_COST04 As Global.System.Nullable(Of Integer), ByVal MED_COST05 As Global.System.Nullable(Of Integer), ByVal MED_COST06 As Global.System.Nullable(Of Integer), ByVal MED_COST07 As Global.System.Nullable(Of Integer), ByVal MED_COST08 As Global.System.Nullable(Of Integer), ByVal MED_COST09 As Global.System.Nullable(Of Integer), ByVal MED_COST10 As Global.System.Nullable(Of Integer), ByVal MED_COST11 As Global.System.Nullable(Of Integer), ByVal MED_COST12 As Global.System.Nullable(Of Integer), ByVal MED_COST13 As Global.System.Nullable(Of Integer), ByVal MED_COST14 As Global.System.Nullable(Of Integer), ByVal MED_COST15 As Global.System.Nullable(Of Integer), ByVal MED_COST16 As Global.System.Nullable(Of Integer), ByVal MED_COST17 As Global.System.Nullable(Of Integer), ByVal MED_COST18 As Global.System.Nullable(Of Integer), ByVal MED_COST19 As Global.System.Nullable(Of Integer), ByVal MED_COST20 As Global.System.Nullable(Of Integer), ByVal MED_COST21 As Global.System.Nullable(Of Integer), ByVal MED_COST22 As Global.System.Nullable(Of Integer), ByVal MED_COST23 As Global.System.Nullable(Of Integer), ByVal MED_COST24 As Global.System.Nullable(Of Integer), ByVal MED_COST25 As Global.System.Nullable(Of Integer), ByVal MED_COST26 As Global.System.Nullable(Of Integer), ByVal MED_COST27 As Global.System.Nullable(Of Integer), ByVal MED_COST28 As Global.System.Nullable(Of Integer), ByVal MED_COST29 As Global.System.Nullable(Of Integer), ByVal MED_COST30 As Global.System.Nullable(Of Integer), ByVal MED_COST31 As Global.System.Nullable(Of Integer), ByVal MED_COST32 As Global.System.Nullable(Of Integer), ByVal MED_COST33 As Global.System.Nullable(Of Integer), ByVal MED_COST34 As Global.System.Nullable(Of Integer), ByVal MED_COST35 As Global.System.Nullable(Of Integer), ByVal MED_COST36 As Global.System.Nullable(Of Integer), ByVal MED_COST37 As Global.System.Nullable(Of Integer), ByVal MED_COST38 As Global.System.Nullable(Of Integer), ByVal MED_COST39 As Global.System.Nullable(Of Integer), ByVal MED_COST40 As Global.System.Nullable(Of Integer), ByVal MED_COST41 As Global.System.Nullable(Of Integer), ByVal MED_COST42 As Global.System.Nullable(Of Integer), ByVal MED_COST43 As Global.System.Nullable(Of Integer), ByVal MED_COST44 As Global.System.Nullable(Of Integer), ByVal MED_COST45 As Global.System.Nullable(Of Integer), ByVal DATA_CAPTURE_DT As Global.System.Nullable(Of Date), ByVal NEW_REG_DT As Global.System.Nullable(Of Date), ByVal LASTUPDUSER_CD As String, ByVal LASTUPD_DT As Global.System.Nullable(Of Date), ByVal Original_PATIENT_NO As String, ByVal Original_HSP_HISTORY_NO As Integer, ByVal Original_CH_NO As Integer, ByVal Original_MED_COST01 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST02 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST03 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST04 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST05 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST06 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST07 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST08 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST09 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST10 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST11 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST12 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST13 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST14 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST15 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST16 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST17 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST18 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST19 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST20 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST21 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST22 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST23 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST24 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST25 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST26 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST27 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST28 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST29 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST30 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST31 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST32 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST33 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST34 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST35 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST36 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST37 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST38 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST39 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST40 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST41 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST42 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST43 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST44 As Global.System.Nullable(Of Integer), ByVal Original_MED_COST45 As Global.System.Nullable(Of Integer), ByVal Original_DATA_CAPTURE_DT As Global.System.Nullable(Of Date), ByVal Original_NEW_REG_DT As Global.System.Nullable(Of Date), ByVal Original_LASTUPDUSER_CD As String, ByVal Original_LASTUPD_DT As Global.System.Nullable(Of Date)) As Integer
            If (PATIENT_NO Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PATIENT_NO")
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(PATIENT_NO,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(HSP_HISTORY_NO,Integer)
            Me.Adapter.UpdateCommand.Parameters(2).Value = CType(CH_NO,Integer)
            If (MED_COST01.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(MED_COST01.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (MED_COST02.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(MED_COST02.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (MED_COST03.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(MED_COST03.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (MED_COST04.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(MED_COST04.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (MED_COST05.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(MED_COST05.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (MED_COST06.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(MED_COST06.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (MED_COST07.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(MED_COST07.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (MED_COST08.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(MED_COST08.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (MED_COST09.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(MED_COST09.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (MED_COST10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(MED_COST10.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (MED_COST11.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(MED_COST11.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (MED_COST12.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(MED_COST12.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (MED_COST13.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(MED_COST13.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (MED_COST14.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(MED_COST14.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (MED_COST15.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(MED_COST15.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (MED_COST16.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(MED_COST16.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (MED_COST17.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(MED_COST17.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (MED_COST18.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(MED_COST18.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (MED_COST19.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(MED_COST19.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (MED_COST20.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(MED_COST20.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (MED_COST21.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(MED_COST21.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (MED_COST22.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(MED_COST22.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (MED_COST23.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(MED_COST23.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (MED_COST24.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(MED_COST24.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (MED_COST25.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(MED_COST25.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (MED_COST26.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(MED_COST26.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (MED_COST27.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(MED_COST27.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (MED_COST28.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(MED_COST28.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (MED_COST29.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(MED_COST29.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (MED_COST30.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(MED_COST30.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (MED_COST31.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(MED_COST31.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (MED_COST32.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(MED_COST32.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (MED_COST33.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(MED_COST33.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (MED_COST34.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(MED_COST34.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (MED_COST35.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(MED_COST35.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (MED_COST36.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(MED_COST36.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (MED_COST37.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(MED_COST37.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (MED_COST38.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(MED_COST38.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (MED_COST39.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(MED_COST39.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (MED_COST40.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(MED_COST40.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (MED_COST41.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(MED_COST41.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (MED_COST42.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(MED_COST42.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (MED_COST43.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(MED_COST43.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (MED_COST44.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(MED_COST44.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (MED_COST45.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(MED_COST45.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (DATA_CAPTURE_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(DATA_CAPTURE_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (NEW_REG_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(NEW_REG_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (LASTUPDUSER_CD Is Nothing) Then
                Throw New Global.System.ArgumentNullException("LASTUPDUSER_CD")
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(LASTUPDUSER_CD,String)
            End If
            If (LASTUPD_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(LASTUPD_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (Original_PATIENT_NO Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_PATIENT_NO")
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(Original_PATIENT_NO,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(53).Value = CType(Original_HSP_HISTORY_NO,Integer)
            Me.Adapter.UpdateCommand.Parameters(54).Value = CType(Original_CH_NO,Integer)
            If (Original_MED_COST01.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(Original_MED_COST01.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST02.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(Original_MED_COST02.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST03.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(Original_MED_COST03.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST04.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(Original_MED_COST04.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST05.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(Original_MED_COST05.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST06.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(Original_MED_COST06.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST07.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(Original_MED_COST07.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST08.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(Original_MED_COST08.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST09.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(Original_MED_COST09.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(Original_MED_COST10.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST11.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(Original_MED_COST11.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST12.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(Original_MED_COST12.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST13.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(Original_MED_COST13.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST14.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(Original_MED_COST14.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST15.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(Original_MED_COST15.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST16.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(Original_MED_COST16.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST17.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(Original_MED_COST17.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST18.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(Original_MED_COST18.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST19.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(Original_MED_COST19.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST20.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(Original_MED_COST20.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST21.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(Original_MED_COST21.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST22.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(Original_MED_COST22.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST23.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(Original_MED_COST23.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST24.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(Original_MED_COST24.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST25.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(Original_MED_COST25.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST26.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(Original_MED_COST26.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST27.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(Original_MED_COST27.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST28.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(Original_MED_COST28.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST29.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(Original_MED_COST29.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST30.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(Original_MED_COST30.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST31.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(Original_MED_COST31.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST32.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(Original_MED_COST32.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST33.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(Original_MED_COST33.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST34.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(Original_MED_COST34.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST35.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(Original_MED_COST35.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST36.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(Original_MED_COST36.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST37.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(Original_MED_COST37.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST38.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(Original_MED_COST38.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST39.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(Original_MED_COST39.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST40.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(Original_MED_COST40.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST41.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(Original_MED_COST41.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST42.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(Original_MED_COST42.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST43.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(Original_MED_COST43.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST44.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(Original_MED_COST44.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST45.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = CType(Original_MED_COST45.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = Global.System.DBNull.Value
            End If
            If (Original_DATA_CAPTURE_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(Original_DATA_CAPTURE_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = Global.System.DBNull.Value
            End If
            If (Original_NEW_REG_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = CType(Original_NEW_REG_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = Global.System.DBNull.Value
            End If
            If (Original_LASTUPDUSER_CD Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_LASTUPDUSER_CD")
            Else
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(Original_LASTUPDUSER_CD,String)
            End If
            If (Original_LASTUPD_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(Original_LASTUPD_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(151).Value = Global.System.DBNull.Value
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
