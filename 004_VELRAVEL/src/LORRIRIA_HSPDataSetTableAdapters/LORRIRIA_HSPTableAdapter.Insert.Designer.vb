Option Strict Off
Option Explicit On

Namespace LORRIRIA_HSPDataSetTableAdapters
    
    Partial Public Class LORRIRIA_HSPTableAdapter
        Inherits Common.TableAdapterBase(Of LORRIRIA_HSPDataSet.LORRIRIA_HSPDataTable)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert( _
                    ByVal PATIENT_NO As String,  _
                    ByVal HSP_HISTORY_NO As Integer,  _
                    ByVal BYOREKI_NO As String,  _
                    ByVal DEPT_CD As String,  _
                    ByVal WARD_CD As String,  _
                    ByVal DOCTOR_CD As String,  _
                    ByVal HSP_CNL_CD As String,  _
                    ByVal READMISSION_FLG As Global.System.Nullable(Of Integer),  _
                    ByVal HSP_AIM_CD As String,  _
                    ByVal HSP_FORM_CD As String,  _
                    ByVal HSP_DT As Global.System.Nullable(Of Date),  _
                    ByVal HSP_TIME As String,  _
                    ByVal HSP_AGE As Global.System.Nullable(Of Integer),  _
                    ByVal HSP_MONTH_AGE As Global.System.Nullable(Of Integer),  _
                    ByVal HSP_DAY_AGE As Global.System.Nullable(Of Integer),  _
                    ByVal OUT_HSP_DT As Global.System.Nullable(Of Date),  _
                    ByVal OUT_HSP_TIME As String,  _
                    ByVal OUT_HSP_AGE As Global.System.Nullable(Of Integer),  _
                    ByVal OUT_HSP_MONTH_AGE As Global.System.Nullable(Of Integer),  _
                    ByVal OUT_HSP_DAY_AGE As Global.System.Nullable(Of Integer),  _
                    ByVal OUT_HSP_CNL_CD As String,  _
                    ByVal OUT_HSP_OUTCOME_CD As String,  _
                    ByVal HSP_DAYS As Global.System.Nullable(Of Integer),  _
                    ByVal CHANGE_DEPT_CHK As String,  _
                    ByVal HOLD_DEPT_CHK As String,  _
                    ByVal TAKE_AMBULANCE_CHK As String,  _
                    ByVal PLAN_EMERGENCY_CD As String,  _
                    ByVal CLINICAL_TRIAL_CHK As String,  _
                    ByVal LAST_SELF_OTHER_HSP_DIV As String,  _
                    ByVal LAST_OUT_HSP_DT As Global.System.Nullable(Of Date),  _
                    ByVal DPC_NO As String,  _
                    ByVal TOTAL_MED_COST As Global.System.Nullable(Of Integer),  _
                    ByVal MED_COST_COUNT As Global.System.Nullable(Of Integer),  _
                    ByVal EXCLUDE_STATISTICS_FLG As Global.System.Nullable(Of Integer),  _
                    ByVal SAME_DISEASE_LAST_HSP_DT As Global.System.Nullable(Of Date),  _
                    ByVal REMARKS As String,  _
                    ByVal HSP_INFECTION_CHK As String,  _
                    ByVal HSP_FREEITEM1 As String,  _
                    ByVal HSP_FREEITEM2 As String,  _
                    ByVal HSP_FREEITEM3 As String,  _
                    ByVal HSP_FREEITEM4 As String,  _
                    ByVal HSP_FREEITEM5 As String,  _
                    ByVal HSP_FREEITEM6 As String,  _
                    ByVal DISEASE_READMISSION_FLG As Global.System.Nullable(Of Integer),  _
                    ByVal STATURE As Global.System.Nullable(Of Double),  _
                    ByVal WEIGHT As Global.System.Nullable(Of Double),  _
                    ByVal TIME_OUT_FLG As Global.System.Nullable(Of Integer),  _
                    ByVal DATA_CAPTURE_DT As Global.System.Nullable(Of Date),  _
                    ByVal NEW_REG_DT As Global.System.Nullable(Of Date),  _
                    ByVal LASTUPDUSER_CD As String,  _
                    ByVal LASTUPD_DT As Date) As Integer
            If (PATIENT_NO Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PATIENT_NO")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(PATIENT_NO,String)
            End If
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(HSP_HISTORY_NO,Integer)
            If (BYOREKI_NO Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(BYOREKI_NO,String)
            End If
            If (DEPT_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(DEPT_CD,String)
            End If
            If (WARD_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(WARD_CD,String)
            End If
            If (DOCTOR_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(DOCTOR_CD,String)
            End If
            If (HSP_CNL_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(HSP_CNL_CD,String)
            End If
            If (READMISSION_FLG.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(READMISSION_FLG.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (HSP_AIM_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(HSP_AIM_CD,String)
            End If
            If (HSP_FORM_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(HSP_FORM_CD,String)
            End If
            If (HSP_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(HSP_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (HSP_TIME Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(HSP_TIME,String)
            End If
            If (HSP_AGE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(HSP_AGE.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (HSP_MONTH_AGE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(HSP_MONTH_AGE.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (HSP_DAY_AGE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(HSP_DAY_AGE.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (OUT_HSP_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(OUT_HSP_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (OUT_HSP_TIME Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(OUT_HSP_TIME,String)
            End If
            If (OUT_HSP_AGE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(OUT_HSP_AGE.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (OUT_HSP_MONTH_AGE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(OUT_HSP_MONTH_AGE.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (OUT_HSP_DAY_AGE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(OUT_HSP_DAY_AGE.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (OUT_HSP_CNL_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(OUT_HSP_CNL_CD,String)
            End If
            If (OUT_HSP_OUTCOME_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(OUT_HSP_OUTCOME_CD,String)
            End If
            If (HSP_DAYS.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(HSP_DAYS.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (CHANGE_DEPT_CHK Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(CHANGE_DEPT_CHK,String)
            End If
            If (HOLD_DEPT_CHK Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(HOLD_DEPT_CHK,String)
            End If
            If (TAKE_AMBULANCE_CHK Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(TAKE_AMBULANCE_CHK,String)
            End If
            If (PLAN_EMERGENCY_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(PLAN_EMERGENCY_CD,String)
            End If
            If (CLINICAL_TRIAL_CHK Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(CLINICAL_TRIAL_CHK,String)
            End If
            If (LAST_SELF_OTHER_HSP_DIV Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(LAST_SELF_OTHER_HSP_DIV,String)
            End If
            If (LAST_OUT_HSP_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(LAST_OUT_HSP_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (DPC_NO Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(DPC_NO,String)
            End If
            If (TOTAL_MED_COST.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(TOTAL_MED_COST.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (MED_COST_COUNT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(MED_COST_COUNT.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (EXCLUDE_STATISTICS_FLG.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(EXCLUDE_STATISTICS_FLG.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (SAME_DISEASE_LAST_HSP_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(SAME_DISEASE_LAST_HSP_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (REMARKS Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(REMARKS,String)
            End If
            If (HSP_INFECTION_CHK Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(HSP_INFECTION_CHK,String)
            End If
            If (HSP_FREEITEM1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(HSP_FREEITEM1,String)
            End If
            If (HSP_FREEITEM2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(HSP_FREEITEM2,String)
            End If
            If (HSP_FREEITEM3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(HSP_FREEITEM3,String)
            End If
            If (HSP_FREEITEM4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(HSP_FREEITEM4,String)
            End If
            If (HSP_FREEITEM5 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(HSP_FREEITEM5,String)
            End If
            If (HSP_FREEITEM6 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(HSP_FREEITEM6,String)
            End If
            If (DISEASE_READMISSION_FLG.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(DISEASE_READMISSION_FLG.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (STATURE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(STATURE.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (WEIGHT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(WEIGHT.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (TIME_OUT_FLG.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(TIME_OUT_FLG.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (DATA_CAPTURE_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(DATA_CAPTURE_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (NEW_REG_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(NEW_REG_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (LASTUPDUSER_CD Is Nothing) Then
                Throw New Global.System.ArgumentNullException("LASTUPDUSER_CD")
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(LASTUPDUSER_CD,String)
            End If
            Me.Adapter.InsertCommand.Parameters(50).Value = CType(LASTUPD_DT,Date)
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
