Option Strict Off
Option Explicit On

Namespace LORRIRIA_OPEDataSetTableAdapters
    
    Partial Public Class LORRIRIA_OPETableAdapter
        Inherits Common.TableAdapterBase(Of LORRIRIA_OPEDataSet.LORRIRIA_OPEDataTable)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert( _
                    ByVal PATIENT_NO As String,  _
                    ByVal HSP_HISTORY_NO As Integer,  _
                    ByVal CH_NO As Integer,  _
                    ByVal OPE_SERIAL_NO As Integer,  _
                    ByVal OPE_DIV As String,  _
                    ByVal OPE_NM As String,  _
                    ByVal OPE_DT As Global.System.Nullable(Of Date),  _
                    ByVal OPE_TIME As String,  _
                    ByVal OPE_REQUIRED_TIME As String,  _
                    ByVal OPE_AGE As Global.System.Nullable(Of Integer),  _
                    ByVal OPE_MONTH_AGE As Global.System.Nullable(Of Integer),  _
                    ByVal OPE_DAY_AGE As Global.System.Nullable(Of Integer),  _
                    ByVal ANESTHESIA_DIV1 As String,  _
                    ByVal ANESTHESIA_TIME As String,  _
                    ByVal ANESTHESIA_DIV2 As String,  _
                    ByVal ASST_DIV1 As String,  _
                    ByVal ASST_DIV2 As String,  _
                    ByVal REMARKS1 As String,  _
                    ByVal REMARKS2 As Global.System.Nullable(Of Double),  _
                    ByVal SPT_DISEASE_SERIAL_NO As Global.System.Nullable(Of Integer),  _
                    ByVal ICD9CM_CD As String,  _
                    ByVal L_GRP_CD As String,  _
                    ByVal M_GRP_CD As String,  _
                    ByVal DIGS3_GRP_CD As String,  _
                    ByVal MNG_DIV As String,  _
                    ByVal MNG_NO As Global.System.Nullable(Of Integer),  _
                    ByVal OPE_COUNT_CD As String,  _
                    ByVal OPE_PART_CD As String,  _
                    ByVal END_DT As Global.System.Nullable(Of Date),  _
                    ByVal END_TIME As String,  _
                    ByVal SPT_DISEASE_NM As String,  _
                    ByVal SPT_DISEASE_ICD10_CD As String,  _
                    ByVal SPT_DISEASE_OUTCOME_CD As String,  _
                    ByVal SPT_DISEASE_MNG_DIV1 As String,  _
                    ByVal SPT_DISEASE_MNG_NO As Global.System.Nullable(Of Integer),  _
                    ByVal SCORE_CD As String,  _
                    ByVal AFTER_OPE_DAYS As Global.System.Nullable(Of Integer),  _
                    ByVal AFTER_OPE_CMPC_CHK As String,  _
                    ByVal HSP_OPE_CD As String,  _
                    ByVal PRE_OPE_DAYS As Global.System.Nullable(Of Integer),  _
                    ByVal PLAN_EMERGENCY_CD As String,  _
                    ByVal ASA_PS_GRP_CD As String,  _
                    ByVal TIME_OUT_FLG As Global.System.Nullable(Of Integer),  _
                    ByVal BLEEDING_VOLUME As Global.System.Nullable(Of Integer),  _
                    ByVal BLOOD_TRAN_VOLUME As Global.System.Nullable(Of Integer),  _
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
            Me.Adapter.InsertCommand.Parameters(2).Value = CType(CH_NO,Integer)
            Me.Adapter.InsertCommand.Parameters(3).Value = CType(OPE_SERIAL_NO,Integer)
            If (OPE_DIV Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(OPE_DIV,String)
            End If
            If (OPE_NM Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(OPE_NM,String)
            End If
            If (OPE_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(OPE_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (OPE_TIME Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(OPE_TIME,String)
            End If
            If (OPE_REQUIRED_TIME Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(OPE_REQUIRED_TIME,String)
            End If
            If (OPE_AGE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(OPE_AGE.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (OPE_MONTH_AGE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(OPE_MONTH_AGE.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (OPE_DAY_AGE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(OPE_DAY_AGE.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (ANESTHESIA_DIV1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(ANESTHESIA_DIV1,String)
            End If
            If (ANESTHESIA_TIME Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(ANESTHESIA_TIME,String)
            End If
            If (ANESTHESIA_DIV2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(ANESTHESIA_DIV2,String)
            End If
            If (ASST_DIV1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(ASST_DIV1,String)
            End If
            If (ASST_DIV2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(ASST_DIV2,String)
            End If
            If (REMARKS1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(REMARKS1,String)
            End If
            If (REMARKS2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(REMARKS2.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (SPT_DISEASE_SERIAL_NO.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(SPT_DISEASE_SERIAL_NO.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (ICD9CM_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(ICD9CM_CD,String)
            End If
            If (L_GRP_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(L_GRP_CD,String)
            End If
            If (M_GRP_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(M_GRP_CD,String)
            End If
            If (DIGS3_GRP_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(DIGS3_GRP_CD,String)
            End If
            If (MNG_DIV Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(MNG_DIV,String)
            End If
            If (MNG_NO.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(MNG_NO.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (OPE_COUNT_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(OPE_COUNT_CD,String)
            End If
            If (OPE_PART_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(OPE_PART_CD,String)
            End If
            If (END_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(END_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (END_TIME Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(END_TIME,String)
            End If
            If (SPT_DISEASE_NM Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(SPT_DISEASE_NM,String)
            End If
            If (SPT_DISEASE_ICD10_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(SPT_DISEASE_ICD10_CD,String)
            End If
            If (SPT_DISEASE_OUTCOME_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(SPT_DISEASE_OUTCOME_CD,String)
            End If
            If (SPT_DISEASE_MNG_DIV1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(SPT_DISEASE_MNG_DIV1,String)
            End If
            If (SPT_DISEASE_MNG_NO.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(SPT_DISEASE_MNG_NO.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (SCORE_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(SCORE_CD,String)
            End If
            If (AFTER_OPE_DAYS.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(AFTER_OPE_DAYS.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (AFTER_OPE_CMPC_CHK Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(AFTER_OPE_CMPC_CHK,String)
            End If
            If (HSP_OPE_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(HSP_OPE_CD,String)
            End If
            If (PRE_OPE_DAYS.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(PRE_OPE_DAYS.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (PLAN_EMERGENCY_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(PLAN_EMERGENCY_CD,String)
            End If
            If (ASA_PS_GRP_CD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(ASA_PS_GRP_CD,String)
            End If
            If (TIME_OUT_FLG.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(TIME_OUT_FLG.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (BLEEDING_VOLUME.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(BLEEDING_VOLUME.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (BLOOD_TRAN_VOLUME.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(BLOOD_TRAN_VOLUME.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (DATA_CAPTURE_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(DATA_CAPTURE_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (NEW_REG_DT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(NEW_REG_DT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (LASTUPDUSER_CD Is Nothing) Then
                Throw New Global.System.ArgumentNullException("LASTUPDUSER_CD")
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(LASTUPDUSER_CD,String)
            End If
            Me.Adapter.InsertCommand.Parameters(48).Value = CType(LASTUPD_DT,Date)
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
