Option Strict Off
Option Explicit On

Namespace LORRIRIA_HSPDataSetTableAdapters
    
    Partial Public Class LORRIRIA_HSPTableAdapter
        Inherits Common.TableAdapterBase(Of LORRIRIA_HSPDataSet.LORRIRIA_HSPDataTable)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal PATIENT_NO As String, ByVal HSP_HISTORY_NO As Integer, ByVal BYOREKI_NO As String, ByVal DEPT_CD As String, ByVal WARD_CD As String, ByVal DOCTOR_CD As String, ByVal HSP_CNL_CD As String, ByVal READMISSION_FLG As Global.System.Nullable(Of Integer), ByVal HSP_AIM_CD As String, ByVal HSP_FORM_CD As String, ByVal HSP_DT As Global.System.Nullable(Of Date), ByVal HSP_TIME As String, ByVal HSP_AGE As Global.System.Nullable(Of Integer), ByVal HSP_MONTH_AGE As Global.System.Nullable(Of Integer), ByVal HSP_DAY_AGE As Global.System.Nullable(Of Integer), ByVal OUT_HSP_DT As Global.System.Nullable(Of Date), ByVal OUT_HSP_TIME As String, ByVal OUT_HSP_AGE As Global.System.Nullable(Of Integer), ByVal OUT_HSP_MONTH_AGE As Global.System.Nullable(Of Integer), ByVal OUT_HSP_DAY_AGE As Global.System.Nullable(Of Integer), ByVal OUT_HSP_CNL_CD As String, ByVal OUT_HSP_OUTCOME_CD As String, ByVal HSP_DAYS As Global.System.Nullable(Of Integer), ByVal CHANGE_DEPT_CHK As String, ByVal HOLD_DEPT_CHK As String, ByVal TAKE_AMBULANCE_CHK As String, ByVal PLAN_EMERGENCY_CD As String, ByVal CLINICAL_TRIAL_CHK As String, ByVal LAST_SELF_OTHER_HSP_DIV As String, ByVal LAST_OUT_HSP_DT As Global.System.Nullable(Of Date), ByVal DPC_NO As String, ByVal TOTAL_MED_COST As Global.System.Nullable(Of Integer), ByVal MED_COST_COUNT As Global.System.Nullable(Of Integer), ByVal EXCLUDE_STATISTICS_FLG As Global.System.Nullable(Of Integer), ByVal SAME_DISEASE_LAST_HSP_DT As Global.System.Nullable(Of Date), ByVal REMARKS As String, ByVal HSP_INFECTION_CHK As String, ByVal HSP_FREEITEM1 As String, ByVal HSP_FREEITEM2 As String, ByVal HSP_FREEITEM3 As String, ByVal HSP_FREEITEM4 As String, ByVal HSP_FREEITEM5 As String, ByVal HSP_FREEITEM6 As String, ByVal DISEASE_READMISSION_FLG As Global.System.Nullable(Of Integer), ByVal STATURE As Global.System.Nullable(Of Double), ByVal WEIGHT As Global.System.Nullable(Of Double), ByVal TIME_OUT_FLG As Global.System.Nullable(Of Integer), ByVal DATA_CAPTURE_DT As Global.System.Nullable(Of Date), ByVal NEW_REG_DT As Global.System.Nullable(Of Date), ByVal LASTUPDUSER_CD As String, ByVal LASTUPD_DT As Date, ByVal Original_PATIENT_NO As String, ByVal Original_HSP_HISTORY_NO As Integer, ByVal Original_BYOREKI_NO As String, ByVal Original_DEPT_CD As String, ByVal Original_WARD_CD As String, ByVal Original_DOCTOR_CD As String, ByVal Original_HSP_CNL_CD As String, ByVal Original_READMISSION_FLG As Global.System.Nullable(Of Integer), ByVal Original_HSP_AIM_CD As String, ByVal Original_HSP_FORM_CD As String, ByVal Original_HSP_DT As Global.System.Nullable(Of Date), ByVal Original_HSP_TIME As String, ByVal Original_HSP_AGE As Global.System.Nullable(Of Integer), ByVal Original_HSP_MONTH_AGE As Global.System.Nullable(Of Integer), ByVal Original_HSP_DAY_AGE As Global.System.Nullable(Of Integer), ByVal Original_OUT_HSP_DT As Global.System.Nullable(Of Date), ByVal Original_OUT_HSP_TIME As String, ByVal Original_OUT_HSP_AGE As Global.System.Nullable(Of Integer), ByVal Original_OUT_HSP_MONTH_AGE As Global.System.Nullable(Of Integer), ByVal Original_OUT_HSP_DAY_AGE As Global.System.Nullable(Of Integer), ByVal Original_OUT_HSP_CNL_CD As String, ByVal Original_OUT_HSP_OUTCOME_CD As String, ByVal Original_HSP_DAYS As Global.System.Nullable(Of Integer), ByVal Original_CHANGE_DEPT_CHK As String, ByVal Original_HOLD_DEPT_CHK As String, ByVal Original_TAKE_AMBULANCE_CHK As String, ByVal Original_PLAN_EMERGENCY_CD As String, ByVal Original_CLINICAL_TRIAL_CHK As String, ByVal Original_LAST_SELF_OTHER_HSP_DIV As String, ByVal Original_LAST_OUT_HSP_DT As Global.System.Nullable(Of Date), ByVal Original_DPC_NO As String, ByVal Original_TOTAL_MED_COST As Global.System.Nullable(Of Integer), ByVal Original_MED_COST_COUNT As Global.System.Nullable(Of Integer), ByVal Original_EXCLUDE_STATISTICS_FLG As Global.System.Nullable(Of Integer), ByVal Original_SAME_DISEASE_LAST_HSP_DT As Global.System.Nullable(Of Date), ByVal Original_REMARKS As String, ByVal Original_HSP_INFECTION_CHK As String, ByVal Original_HSP_FREEITEM1 As String, ByVal Original_HSP_FREEITEM2 As String, ByVal Original_HSP_FREEITEM3 As String, ByVal Original_HSP_FREEITEM4 As String, ByVal Original_HSP_FREEITEM5 As String, ByVal Original_HSP_FREEITEM6 As String, ByVal Original_DISEASE_READMISSION_FLG As Global.System.Nullable(Of Integer), ByVal Original_STATURE As Global.System.Nullable(Of Double), ByVal Original_WEIGHT As Global.System.Nullable(Of Double), ByVal Original_TIME_OUT_FLG As Global.System.Nullable(Of Integer), ByVal Original_DATA_CAPTURE_DT As Global.System.Nullable(Of Date), ByVal Original_NEW_REG_DT As Global.System.Nullable(Of Date), ByVal Original_LASTUPDUSER_CD As String, ByVal Original_LASTUPD_DT As Date) As Integer
            If (PATIENT_NO Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PATIENT_NO")
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(PATIENT_NO,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(HSP_HISTORY_NO,Integer)
            If (BYOREKI_NO Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(BYOREKI_NO,String)
            End If
            If (DEPT_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(DEPT_CD,String)
            End If
            If (WARD_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(WARD_CD,String)
            End If
            If (DOCTOR_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(DOCTOR_CD,String)
            End If
            If (HSP_CNL_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(HSP_CNL_CD,String)
            End If
            If (READMISSION_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(READMISSION_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (HSP_AIM_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(HSP_AIM_CD,String)
            End If
            If (HSP_FORM_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(HSP_FORM_CD,String)
            End If
            If (HSP_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(HSP_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (HSP_TIME Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(HSP_TIME,String)
            End If
            If (HSP_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(HSP_AGE.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (HSP_MONTH_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(HSP_MONTH_AGE.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (HSP_DAY_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(HSP_DAY_AGE.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (OUT_HSP_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(OUT_HSP_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (OUT_HSP_TIME Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(OUT_HSP_TIME,String)
            End If
            If (OUT_HSP_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(OUT_HSP_AGE.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (OUT_HSP_MONTH_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(OUT_HSP_MONTH_AGE.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (OUT_HSP_DAY_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(OUT_HSP_DAY_AGE.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (OUT_HSP_CNL_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(OUT_HSP_CNL_CD,String)
            End If
            If (OUT_HSP_OUTCOME_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(OUT_HSP_OUTCOME_CD,String)
            End If
            If (HSP_DAYS.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(HSP_DAYS.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (CHANGE_DEPT_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(CHANGE_DEPT_CHK,String)
            End If
            If (HOLD_DEPT_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(HOLD_DEPT_CHK,String)
            End If
            If (TAKE_AMBULANCE_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(TAKE_AMBULANCE_CHK,String)
            End If
            If (PLAN_EMERGENCY_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(PLAN_EMERGENCY_CD,String)
            End If
            If (CLINICAL_TRIAL_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(CLINICAL_TRIAL_CHK,String)
            End If
            If (LAST_SELF_OTHER_HSP_DIV Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(LAST_SELF_OTHER_HSP_DIV,String)
            End If
            If (LAST_OUT_HSP_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(LAST_OUT_HSP_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (DPC_NO Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(DPC_NO,String)
            End If
            If (TOTAL_MED_COST.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(TOTAL_MED_COST.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (MED_COST_COUNT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(MED_COST_COUNT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (EXCLUDE_STATISTICS_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(EXCLUDE_STATISTICS_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (SAME_DISEASE_LAST_HSP_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(SAME_DISEASE_LAST_HSP_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (REMARKS Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(REMARKS,String)
            End If
            If (HSP_INFECTION_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(HSP_INFECTION_CHK,String)
            End If
            If (HSP_FREEITEM1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(HSP_FREEITEM1,String)
            End If
            If (HSP_FREEITEM2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(HSP_FREEITEM2,String)
            End If
            If (HSP_FREEITEM3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(HSP_FREEITEM3,String)
            End If
            If (HSP_FREEITEM4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(HSP_FREEITEM4,String)
            End If
            If (HSP_FREEITEM5 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(HSP_FREEITEM5,String)
            End If
            If (HSP_FREEITEM6 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(HSP_FREEITEM6,String)
            End If
            If (DISEASE_READMISSION_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(DISEASE_READMISSION_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (STATURE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(STATURE.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (WEIGHT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(WEIGHT.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (TIME_OUT_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(TIME_OUT_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (DATA_CAPTURE_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(DATA_CAPTURE_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (NEW_REG_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(NEW_REG_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (LASTUPDUSER_CD Is Nothing) Then
                Throw New Global.System.ArgumentNullException("LASTUPDUSER_CD")
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(LASTUPDUSER_CD,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(50).Value = CType(LASTUPD_DT,Date)
            If (Original_PATIENT_NO Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_PATIENT_NO")
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(Original_PATIENT_NO,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(52).Value = CType(Original_HSP_HISTORY_NO,Integer)
            If (Original_BYOREKI_NO Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(Original_BYOREKI_NO,String)
            End If
            If (Original_DEPT_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(Original_DEPT_CD,String)
            End If
            If (Original_WARD_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(Original_WARD_CD,String)
            End If
            If (Original_DOCTOR_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(Original_DOCTOR_CD,String)
            End If
            If (Original_HSP_CNL_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(Original_HSP_CNL_CD,String)
            End If
            If (Original_READMISSION_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(Original_READMISSION_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (Original_HSP_AIM_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(Original_HSP_AIM_CD,String)
            End If
            If (Original_HSP_FORM_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(Original_HSP_FORM_CD,String)
            End If
            If (Original_HSP_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(Original_HSP_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (Original_HSP_TIME Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(Original_HSP_TIME,String)
            End If
            If (Original_HSP_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(Original_HSP_AGE.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (Original_HSP_MONTH_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(Original_HSP_MONTH_AGE.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (Original_HSP_DAY_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(Original_HSP_DAY_AGE.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (Original_OUT_HSP_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(Original_OUT_HSP_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (Original_OUT_HSP_TIME Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(Original_OUT_HSP_TIME,String)
            End If
            If (Original_OUT_HSP_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(Original_OUT_HSP_AGE.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (Original_OUT_HSP_MONTH_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(Original_OUT_HSP_MONTH_AGE.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            End If
            If (Original_OUT_HSP_DAY_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(Original_OUT_HSP_DAY_AGE.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = Global.System.DBNull.Value
            End If
            If (Original_OUT_HSP_CNL_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(Original_OUT_HSP_CNL_CD,String)
            End If
            If (Original_OUT_HSP_OUTCOME_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(Original_OUT_HSP_OUTCOME_CD,String)
            End If
            If (Original_HSP_DAYS.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(Original_HSP_DAYS.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            End If
            If (Original_CHANGE_DEPT_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(Original_CHANGE_DEPT_CHK,String)
            End If
            If (Original_HOLD_DEPT_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(Original_HOLD_DEPT_CHK,String)
            End If
            If (Original_TAKE_AMBULANCE_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(Original_TAKE_AMBULANCE_CHK,String)
            End If
            If (Original_PLAN_EMERGENCY_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(Original_PLAN_EMERGENCY_CD,String)
            End If
            If (Original_CLINICAL_TRIAL_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(Original_CLINICAL_TRIAL_CHK,String)
            End If
            If (Original_LAST_SELF_OTHER_HSP_DIV Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(Original_LAST_SELF_OTHER_HSP_DIV,String)
            End If
            If (Original_LAST_OUT_HSP_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(Original_LAST_OUT_HSP_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = Global.System.DBNull.Value
            End If
            If (Original_DPC_NO Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(Original_DPC_NO,String)
            End If
            If (Original_TOTAL_MED_COST.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(Original_TOTAL_MED_COST.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = Global.System.DBNull.Value
            End If
            If (Original_MED_COST_COUNT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(Original_MED_COST_COUNT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = Global.System.DBNull.Value
            End If
            If (Original_EXCLUDE_STATISTICS_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(Original_EXCLUDE_STATISTICS_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = Global.System.DBNull.Value
            End If
            If (Original_SAME_DISEASE_LAST_HSP_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(Original_SAME_DISEASE_LAST_HSP_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = Global.System.DBNull.Value
            End If
            If (Original_REMARKS Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(Original_REMARKS,String)
            End If
            If (Original_HSP_INFECTION_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(Original_HSP_INFECTION_CHK,String)
            End If
            If (Original_HSP_FREEITEM1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(Original_HSP_FREEITEM1,String)
            End If
            If (Original_HSP_FREEITEM2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(Original_HSP_FREEITEM2,String)
            End If
            If (Original_HSP_FREEITEM3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(Original_HSP_FREEITEM3,String)
            End If
            If (Original_HSP_FREEITEM4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(Original_HSP_FREEITEM4,String)
            End If
            If (Original_HSP_FREEITEM5 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(Original_HSP_FREEITEM5,String)
            End If
            If (Original_HSP_FREEITEM6 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(Original_HSP_FREEITEM6,String)
            End If
            If (Original_DISEASE_READMISSION_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(Original_DISEASE_READMISSION_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = Global.System.DBNull.Value
            End If
            If (Original_STATURE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(Original_STATURE.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = Global.System.DBNull.Value
            End If
            If (Original_WEIGHT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(Original_WEIGHT.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = Global.System.DBNull.Value
            End If
            If (Original_TIME_OUT_FLG.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(Original_TIME_OUT_FLG.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = Global.System.DBNull.Value
            End If
            If (Original_DATA_CAPTURE_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = CType(Original_DATA_CAPTURE_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = Global.System.DBNull.Value
            End If
            If (Original_NEW_REG_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(Original_NEW_REG_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = Global.System.DBNull.Value
            End If
            If (Original_LASTUPDUSER_CD Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_LASTUPDUSER_CD")
            Else
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(Original_LASTUPDUSER_CD,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(148).Value = CType(Original_LASTUPD_DT,Date)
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
