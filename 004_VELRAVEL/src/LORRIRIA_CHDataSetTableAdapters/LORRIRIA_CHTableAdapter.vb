' Writes one new row into the table behind LORRIRIA_CHDataSet.LORRIRIA_CHDataTable by filling the
' adapter's prepared insert command and executing it directly, without building a DataRow first.
' Each of the 102 arguments is copied into the command parameter at the same position, with
' Nothing or an empty Nullable turned into DBNull.Value, while PATIENT_NO and LASTUPDUSER_CD are
' rejected when Nothing. The method borrows the insert command's own connection: it opens it only
' when it is not already open, and afterwards closes it only if it had been closed. A caller that
' keeps the connection open across several calls therefore finds it still open afterwards. The
' code relies on Me.Adapter.InsertCommand already holding parameters in exactly this order, since
' every value is placed by index rather than by name.
Namespace LORRIRIA_CHDataSetTableAdapters
Partial Public Class LORRIRIA_CHTableAdapter
    Inherits Common.TableAdapterBase(Of LORRIRIA_CHDataSet.LORRIRIA_CHDataTable)

    ''' <summary>
    ''' Inserts one row and returns the affected-row count from ExecuteNonQuery. Argument N is
    ''' written to InsertCommand.Parameters(N - 1), so PATIENT_NO goes to index 0 and LASTUPD_DT,
    ''' the 102nd argument, goes to index 101. DebuggerNonUserCode makes the debugger step over this
    ''' body by default. DataObjectMethod(Insert, True) marks it as the default insert method for
    ''' data-source designers such as ObjectDataSource. Preconditions: PATIENT_NO and LASTUPDUSER_CD
    ''' must not be Nothing, and the command must expose at least 102 parameters whose order matches
    ''' this list.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Insert], True)> _
    Public Overloads Overridable Function Insert(ByVal PATIENT_NO As String, ByVal HSP_HISTORY_NO As Integer, ByVal CH_NO As Integer, ByVal BYOREKI_NO As String, ByVal DEPT_CD As String, ByVal WARD_CD As String, ByVal DOCTOR_CD As String, ByVal HSP_FLG As Global.System.Nullable(Of Integer), ByVal OUT_HSP_FLG As Global.System.Nullable(Of Integer), ByVal MAIN_DPM_FLG As Global.System.Nullable(Of Integer), ByVal ZIP_CD As String, ByVal AREA_CD As String, ByVal ADDRESS_NM As String, ByVal TELNUMBER As String, ByVal READMISSION_FLG As Global.System.Nullable(Of Integer), ByVal HSP_AIM_CD As String, ByVal HSP_FORM_CD As String, ByVal INTRODUCED_CD As String, ByVal INTRODUCED_NM As String, ByVal INTRODUCED_DOCTOR_NM As String, ByVal INTRODUCED_REMARKS As String, ByVal REFERENCE_CD As String, ByVal REFERENCE_NM As String, ByVal REFERENCE_DOCTOR_NM As String, ByVal REFERENCE_REMARKS As String, ByVal START_CNL_CD As String, ByVal START_DT As Global.System.Nullable(Of Date), ByVal START_TIME As String, ByVal START_AGE As Global.System.Nullable(Of Integer), ByVal START_MONTH_AGE As Global.System.Nullable(Of Integer), ByVal START_DAY_AGE As Global.System.Nullable(Of Integer), ByVal END_DT As Global.System.Nullable(Of Date), ByVal END_TIME As String, ByVal END_AGE As Global.System.Nullable(Of Integer), ByVal END_MONTH_AGE As Global.System.Nullable(Of Integer), ByVal END_DAY_AGE As Global.System.Nullable(Of Integer), ByVal HSP_DAYS As Global.System.Nullable(Of Integer), ByVal END_CNL_CD As String, ByVal END_OUTCOME_CD As String, ByVal STATURE As Global.System.Nullable(Of Double), ByVal WEIGHT As Global.System.Nullable(Of Double), ByVal INSURANCE_CD1 As String, ByVal INSURANCE_CD2 As String, ByVal INSURANCE_CD3 As String, ByVal CURRENT_JOB_CD As String, ByVal FIRST_DIAGNOSIS_DT As Global.System.Nullable(Of Date), ByVal OTHER_DEPT_CHK As String, ByVal BLOOD_TRAN_CHK As String, ByVal OPE_CHK As String, ByVal DPC_CD As String, ByVal TOTAL_MED_COST As Global.System.Nullable(Of Integer), ByVal INFECTION1 As String, ByVal INFECTION2 As String, ByVal INFECTION3 As String, ByVal INFECTION4 As String, ByVal INFECTION5 As String, ByVal INFECTION6 As String, ByVal OTHER_INFECTION As String, ByVal ALLERGY1 As String, ByVal ALLERGY2 As String, ByVal ALLERGY3 As String, ByVal ALLERGY4 As String, ByVal ALLERGY5 As String, ByVal ALLERGY6 As String, ByVal OTHER_ALLERGY As String, ByVal LAST_OUT_HSP_DT As Global.System.Nullable(Of Date), ByVal LAST_SELF_OTHER_HSP_DIV As String, ByVal COMMENT As String, ByVal EXCLUDE_STATISTICS_FLG As Global.System.Nullable(Of Integer), ByVal REG_STATUS_CD As String, ByVal REG_FINISHED_DT As Global.System.Nullable(Of Date), ByVal REG_PERSON_CD As String, ByVal DISEASE_COUNT As Global.System.Nullable(Of Integer), ByVal OPE_COUNT As Global.System.Nullable(Of Integer), ByVal CARE_COUNT As Global.System.Nullable(Of Integer), ByVal TEST_COUNT As Global.System.Nullable(Of Integer), ByVal ASST_ITM1_COUNT As Global.System.Nullable(Of Integer), ByVal ASST_ITM2_COUNT As Global.System.Nullable(Of Integer), ByVal CB_COUNT As Global.System.Nullable(Of Integer), ByVal EMERGENCY_COUNT As Global.System.Nullable(Of Integer), ByVal OTHER_DEPT_COUNT As Global.System.Nullable(Of Integer), ByVal MED_COST_COUNT As Global.System.Nullable(Of Integer), ByVal HOUSEHOLDER_NM As String, ByVal RELATION_CD As String, ByVal TAKE_AMBULANCE_CHK As String, ByVal PLAN_EMERGENCY_CD As String, ByVal CLINICAL_TRIAL_CHK As String, ByVal CNR_REG_COUNT As Global.System.Nullable(Of Integer), ByVal CNR_REG_EXPECTED_COUNT As Global.System.Nullable(Of Integer), ByVal SAME_DISEASE_LAST_HSP_DT As Global.System.Nullable(Of Date), ByVal REMARKS As String, ByVal HSP_INFECTION_CHK As String, ByVal DISEASE_READMISSION_FLG As Global.System.Nullable(Of Integer), ByVal PATH_COUNT As Global.System.Nullable(Of Integer), ByVal PAST_JOB_CD As String, ByVal LIVE_TOGETHER_STATE_CD As String, ByVal INTRODUCTION_CHK As String, ByVal TIME_OUT_FLG As Global.System.Nullable(Of Integer), ByVal DATA_CAPTURE_DT As Global.System.Nullable(Of Date), ByVal NEW_REG_DT As Global.System.Nullable(Of Date), ByVal LASTUPDUSER_CD As String, ByVal LASTUPD_DT As Date) As Integer
        ' PATIENT_NO is checked before anything is assigned, so when it is Nothing this call
        ' writes no parameter at all. An empty string is not Nothing, so it passes the check and
        ' is stored as an empty value.
        If (PATIENT_NO Is Nothing) Then
            Throw New Global.System.ArgumentNullException("PATIENT_NO")
        Else
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(PATIENT_NO, String)
        End If
        ' HSP_HISTORY_NO and CH_NO are plain Integer arguments, so they can never become DBNull. A
        ' default Integer is sent as 0. Together with PATIENT_NO they fill the first three slots.
        Me.Adapter.InsertCommand.Parameters(1).Value = CType(HSP_HISTORY_NO, Integer)
        Me.Adapter.InsertCommand.Parameters(2).Value = CType(CH_NO, Integer)
        ' Every optional String from here on follows one rule: Nothing becomes DBNull.Value, so
        ' the column is stored as NULL, and any other value, including an empty string, is stored
        ' as given. For example, BYOREKI_NO = Nothing puts DBNull into slot 3, while an empty
        ' BYOREKI_NO puts an empty string there.
        If (BYOREKI_NO Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(3).Value = CType(BYOREKI_NO, String)
        End If
        ' Slots 4 to 6 take DEPT_CD, WARD_CD and DOCTOR_CD in that order. The slot number, not the
        ' argument name, decides which parameter receives the value. Reordering these blocks, or
        ' the command's parameters, would move values into other columns without any error.
        If (DEPT_CD Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(4).Value = CType(DEPT_CD, String)
        End If
        If (WARD_CD Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(5).Value = CType(WARD_CD, String)
        End If
        If (DOCTOR_CD Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(6).Value = CType(DOCTOR_CD, String)
        End If
        ' Nullable Integer flags are tested with HasValue rather than a Nothing check. A flag
        ' passed as Nothing has no value and becomes DBNull, whereas 0 is a real value and is
        ' written as 0. HSP_FLG = 0 and HSP_FLG = Nothing therefore produce different rows.
        If (HSP_FLG.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(7).Value = CType(HSP_FLG.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
        End If
        If (OUT_HSP_FLG.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(8).Value = CType(OUT_HSP_FLG.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
        End If
        If (MAIN_DPM_FLG.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(9).Value = CType(MAIN_DPM_FLG.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
        End If
        ' ZIP_CD, AREA_CD, ADDRESS_NM and TELNUMBER (slots 10 to 13) are sent unchanged. No
        ' trimming, formatting or length check happens here, so any size limit is enforced only
        ' when ExecuteNonQuery runs.
        If (ZIP_CD Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(10).Value = CType(ZIP_CD, String)
        End If
        If (AREA_CD Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(11).Value = CType(AREA_CD, String)
        End If
        If (ADDRESS_NM Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(12).Value = CType(ADDRESS_NM, String)
        End If
        If (TELNUMBER Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(13).Value = CType(TELNUMBER, String)
        End If
        If (READMISSION_FLG.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(14).Value = CType(READMISSION_FLG.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
        End If
        If (HSP_AIM_CD Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(15).Value = CType(HSP_AIM_CD, String)
        End If
        If (HSP_FORM_CD Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(16).Value = CType(HSP_FORM_CD, String)
        End If
        ' The INTRODUCED group (slots 17 to 20) and the REFERENCE group (slots 21 to 24) have
        ' identical shapes and types. If a caller swaps two of these String arguments, the code
        ' still compiles and the values land in each other's columns.
        If (INTRODUCED_CD Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(17).Value = CType(INTRODUCED_CD, String)
        End If
        If (INTRODUCED_NM Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(18).Value = CType(INTRODUCED_NM, String)
        End If
        If (INTRODUCED_DOCTOR_NM Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(19).Value = CType(INTRODUCED_DOCTOR_NM, String)
        End If
        If (INTRODUCED_REMARKS Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(20).Value = CType(INTRODUCED_REMARKS, String)
        End If
        If (REFERENCE_CD Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(21).Value = CType(REFERENCE_CD, String)
        End If
        If (REFERENCE_NM Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(22).Value = CType(REFERENCE_NM, String)
        End If
        If (REFERENCE_DOCTOR_NM Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(23).Value = CType(REFERENCE_DOCTOR_NM, String)
        End If
        If (REFERENCE_REMARKS Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(24).Value = CType(REFERENCE_REMARKS, String)
        End If
        If (START_CNL_CD Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(25).Value = CType(START_CNL_CD, String)
        End If
        ' START_DT is a Nullable Date: with no value it becomes DBNull, otherwise the Date is
        ' passed on as is. START_TIME in the next slot is a separate String, and this method never
        ' combines the two.
        If (START_DT.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(26).Value = CType(START_DT.Value, Date)
        Else
            Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
        End If
        If (START_TIME Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(27).Value = CType(START_TIME, String)
        End If
        ' START_AGE, START_MONTH_AGE and START_DAY_AGE are stored as supplied. Nothing here
        ' derives one from another or from START_DT, so the caller must keep the three consistent
        ' with each other.
        If (START_AGE.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(28).Value = CType(START_AGE.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
        End If
        If (START_MONTH_AGE.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(29).Value = CType(START_MONTH_AGE.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
        End If
        If (START_DAY_AGE.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(30).Value = CType(START_DAY_AGE.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
        End If
        ' The END group (slots 31 to 36) mirrors the START group. HSP_DAYS is also taken from the
        ' caller rather than computed: START_DT and END_DT ten days apart with HSP_DAYS = Nothing
        ' still store NULL in slot 36.
        If (END_DT.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(31).Value = CType(END_DT.Value, Date)
        Else
            Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
        End If
        If (END_TIME Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(32).Value = CType(END_TIME, String)
        End If
        If (END_AGE.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(33).Value = CType(END_AGE.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
        End If
        If (END_MONTH_AGE.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(34).Value = CType(END_MONTH_AGE.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
        End If
        If (END_DAY_AGE.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(35).Value = CType(END_DAY_AGE.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
        End If
        If (HSP_DAYS.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(36).Value = CType(HSP_DAYS.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
        End If
        If (END_CNL_CD Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(37).Value = CType(END_CNL_CD, String)
        End If
        If (END_OUTCOME_CD Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(38).Value = CType(END_OUTCOME_CD, String)
        End If
        ' STATURE and WEIGHT are the only Nullable Double arguments. A value of 0.0 is stored as
        ' 0, and only a missing value becomes NULL. No unit conversion or rounding happens in this
        ' method.
        If (STATURE.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(39).Value = CType(STATURE.Value, Double)
        Else
            Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
        End If
        If (WEIGHT.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(40).Value = CType(WEIGHT.Value, Double)
        Else
            Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
        End If
        ' INSURANCE_CD1 to INSURANCE_CD3 fill slots 41 to 43 independently of each other. Leaving
        ' INSURANCE_CD1 as Nothing while setting INSURANCE_CD2 is accepted, and stores a NULL
        ' followed by a value.
        If (INSURANCE_CD1 Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(41).Value = CType(INSURANCE_CD1, String)
        End If
        If (INSURANCE_CD2 Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(42).Value = CType(INSURANCE_CD2, String)
        End If
        If (INSURANCE_CD3 Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(43).Value = CType(INSURANCE_CD3, String)
        End If
        If (CURRENT_JOB_CD Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(44).Value = CType(CURRENT_JOB_CD, String)
        End If
        If (FIRST_DIAGNOSIS_DT.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(45).Value = CType(FIRST_DIAGNOSIS_DT.Value, Date)
        Else
            Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
        End If
        ' The _CHK arguments are Strings, not Booleans, so whatever marker text the caller passes
        ' is stored unchanged. Nothing is the only input that becomes NULL.
        If (OTHER_DEPT_CHK Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(46).Value = CType(OTHER_DEPT_CHK, String)
        End If
        If (BLOOD_TRAN_CHK Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(47).Value = CType(BLOOD_TRAN_CHK, String)
        End If
        If (OPE_CHK Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(48).Value = CType(OPE_CHK, String)
        End If
        If (DPC_CD Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(49).Value = CType(DPC_CD, String)
        End If
        ' TOTAL_MED_COST is a Nullable Integer, so any fractional amount must already be rounded
        ' before it reaches this method. A missing value stores NULL, and 0 stores 0.
        If (TOTAL_MED_COST.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(50).Value = CType(TOTAL_MED_COST.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
        End If
        ' INFECTION1 to INFECTION6 plus OTHER_INFECTION (slots 51 to 57) are independent
        ' parameters, and so are ALLERGY1 to ALLERGY6 plus OTHER_ALLERGY (slots 58 to 64). Values
        ' are not shifted to close gaps: INFECTION1 = Nothing with INFECTION2 set is stored with
        ' the NULL in slot 51.
        If (INFECTION1 Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(51).Value = CType(INFECTION1, String)
        End If
        If (INFECTION2 Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(52).Value = CType(INFECTION2, String)
        End If
        If (INFECTION3 Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(53).Value = CType(INFECTION3, String)
        End If
        If (INFECTION4 Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(54).Value = CType(INFECTION4, String)
        End If
        If (INFECTION5 Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(55).Value = CType(INFECTION5, String)
        End If
        If (INFECTION6 Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(56).Value = CType(INFECTION6, String)
        End If
        If (OTHER_INFECTION Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(57).Value = CType(OTHER_INFECTION, String)
        End If
        If (ALLERGY1 Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(58).Value = CType(ALLERGY1, String)
        End If
        If (ALLERGY2 Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(59).Value = CType(ALLERGY2, String)
        End If
        If (ALLERGY3 Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(60).Value = CType(ALLERGY3, String)
        End If
        If (ALLERGY4 Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(61).Value = CType(ALLERGY4, String)
        End If
        If (ALLERGY5 Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(62).Value = CType(ALLERGY5, String)
        End If
        If (ALLERGY6 Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(63).Value = CType(ALLERGY6, String)
        End If
        If (OTHER_ALLERGY Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(64).Value = CType(OTHER_ALLERGY, String)
        End If
        ' LAST_OUT_HSP_DT is a Nullable Date handled like START_DT. LAST_SELF_OTHER_HSP_DIV, which
        ' follows it, is a String, and the method keeps no link between them.
        If (LAST_OUT_HSP_DT.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(65).Value = CType(LAST_OUT_HSP_DT.Value, Date)
        Else
            Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
        End If
        If (LAST_SELF_OTHER_HSP_DIV Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(66).Value = CType(LAST_SELF_OTHER_HSP_DIV, String)
        End If
        If (COMMENT Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(67).Value = CType(COMMENT, String)
        End If
        ' EXCLUDE_STATISTICS_FLG keeps the Nullable rule of the other flags: 0, 1 and Nothing
        ' reach the database as three distinct values.
        If (EXCLUDE_STATISTICS_FLG.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(68).Value = CType(EXCLUDE_STATISTICS_FLG.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
        End If
        ' REG_STATUS_CD, REG_FINISHED_DT and REG_PERSON_CD (slots 69 to 71) are written exactly as
        ' given. No check here ties a finished date to any status code, so any such pairing must
        ' be validated before the call.
        If (REG_STATUS_CD Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(69).Value = CType(REG_STATUS_CD, String)
        End If
        If (REG_FINISHED_DT.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(70).Value = CType(REG_FINISHED_DT.Value, Date)
        Else
            Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
        End If
        If (REG_PERSON_CD Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(71).Value = CType(REG_PERSON_CD, String)
        End If
        ' The ten _COUNT values in slots 72 to 81 are stored as supplied, not counted from other
        ' data. Nothing yields NULL and 0 yields 0, so a reader can tell an unknown count from a
        ' zero count.
        If (DISEASE_COUNT.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(72).Value = CType(DISEASE_COUNT.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
        End If
        If (OPE_COUNT.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(73).Value = CType(OPE_COUNT.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
        End If
        If (CARE_COUNT.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(74).Value = CType(CARE_COUNT.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(74).Value = Global.System.DBNull.Value
        End If
        If (TEST_COUNT.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(75).Value = CType(TEST_COUNT.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(75).Value = Global.System.DBNull.Value
        End If
        If (ASST_ITM1_COUNT.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(76).Value = CType(ASST_ITM1_COUNT.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(76).Value = Global.System.DBNull.Value
        End If
        If (ASST_ITM2_COUNT.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(77).Value = CType(ASST_ITM2_COUNT.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(77).Value = Global.System.DBNull.Value
        End If
        If (CB_COUNT.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(78).Value = CType(CB_COUNT.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(78).Value = Global.System.DBNull.Value
        End If
        If (EMERGENCY_COUNT.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(79).Value = CType(EMERGENCY_COUNT.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(79).Value = Global.System.DBNull.Value
        End If
        If (OTHER_DEPT_COUNT.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(80).Value = CType(OTHER_DEPT_COUNT.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(80).Value = Global.System.DBNull.Value
        End If
        If (MED_COST_COUNT.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(81).Value = CType(MED_COST_COUNT.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(81).Value = Global.System.DBNull.Value
        End If
        ' HOUSEHOLDER_NM through CLINICAL_TRIAL_CHK (slots 82 to 86) follow the plain String rule.
        ' An empty string is kept as an empty value rather than turned into NULL.
        If (HOUSEHOLDER_NM Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(82).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(82).Value = CType(HOUSEHOLDER_NM, String)
        End If
        If (RELATION_CD Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(83).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(83).Value = CType(RELATION_CD, String)
        End If
        If (TAKE_AMBULANCE_CHK Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(84).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(84).Value = CType(TAKE_AMBULANCE_CHK, String)
        End If
        If (PLAN_EMERGENCY_CD Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(85).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(85).Value = CType(PLAN_EMERGENCY_CD, String)
        End If
        If (CLINICAL_TRIAL_CHK Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(86).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(86).Value = CType(CLINICAL_TRIAL_CHK, String)
        End If
        ' CNR_REG_COUNT and CNR_REG_EXPECTED_COUNT are stored side by side without being compared.
        ' A first count larger than the second is not rejected here.
        If (CNR_REG_COUNT.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(87).Value = CType(CNR_REG_COUNT.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(87).Value = Global.System.DBNull.Value
        End If
        If (CNR_REG_EXPECTED_COUNT.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(88).Value = CType(CNR_REG_EXPECTED_COUNT.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(88).Value = Global.System.DBNull.Value
        End If
        If (SAME_DISEASE_LAST_HSP_DT.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(89).Value = CType(SAME_DISEASE_LAST_HSP_DT.Value, Date)
        Else
            Me.Adapter.InsertCommand.Parameters(89).Value = Global.System.DBNull.Value
        End If
        If (REMARKS Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(90).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(90).Value = CType(REMARKS, String)
        End If
        If (HSP_INFECTION_CHK Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(91).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(91).Value = CType(HSP_INFECTION_CHK, String)
        End If
        ' DISEASE_READMISSION_FLG in slot 92 is separate from READMISSION_FLG in slot 14. The
        ' method stores both as given and does not keep them in step.
        If (DISEASE_READMISSION_FLG.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(92).Value = CType(DISEASE_READMISSION_FLG.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(92).Value = Global.System.DBNull.Value
        End If
        If (PATH_COUNT.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(93).Value = CType(PATH_COUNT.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(93).Value = Global.System.DBNull.Value
        End If
        If (PAST_JOB_CD Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(94).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(94).Value = CType(PAST_JOB_CD, String)
        End If
        If (LIVE_TOGETHER_STATE_CD Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(95).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(95).Value = CType(LIVE_TOGETHER_STATE_CD, String)
        End If
        If (INTRODUCTION_CHK Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(96).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(96).Value = CType(INTRODUCTION_CHK, String)
        End If
        If (TIME_OUT_FLG.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(97).Value = CType(TIME_OUT_FLG.Value, Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(97).Value = Global.System.DBNull.Value
        End If
        ' DATA_CAPTURE_DT and NEW_REG_DT (slots 98 and 99) are supplied by the caller. Unlike the
        ' date arguments, this method does not stamp either one with the current time.
        If (DATA_CAPTURE_DT.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(98).Value = CType(DATA_CAPTURE_DT.Value, Date)
        Else
            Me.Adapter.InsertCommand.Parameters(98).Value = Global.System.DBNull.Value
        End If
        If (NEW_REG_DT.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(99).Value = CType(NEW_REG_DT.Value, Date)
        Else
            Me.Adapter.InsertCommand.Parameters(99).Value = Global.System.DBNull.Value
        End If
        ' Unlike the PATIENT_NO check, this one runs after slots 0 to 99 are already filled, so an
        ' exception here leaves those values on the InsertCommand. Nothing is executed, because
        ' the connection is not touched until slot 101 has been set.
        If (LASTUPDUSER_CD Is Nothing) Then
            Throw New Global.System.ArgumentNullException("LASTUPDUSER_CD")
        Else
            Me.Adapter.InsertCommand.Parameters(100).Value = CType(LASTUPDUSER_CD, String)
        End If
        ' LASTUPD_DT is a non-nullable Date, so it always has a value. The method does not use the
        ' clock itself; the caller decides which moment is stored as the last update.
        Me.Adapter.InsertCommand.Parameters(101).Value = CType(LASTUPD_DT, Date)
        ' The state is captured before any Open call, so that the Finally block can return the
        ' connection to the state the caller left it in.
        Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
        ' ConnectionState is a flags enumeration, so the Open bit is tested with And rather than
        ' by equality. A state that includes Open together with other bits still counts as open,
        ' and no second Open is attempted.
        If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open) _
                    <> Global.System.Data.ConnectionState.Open) Then
            ' If Open throws, the Try block has not been entered yet, so no Close is attempted and
            ' the exception goes straight to the caller.
            Me.Adapter.InsertCommand.Connection.Open()
        End If
        Try
            ' ExecuteNonQuery returns the number of rows the statement affected; for a single
            ' INSERT this is usually 1, and the value is returned unchanged. Database errors such
            ' as a key violation arrive as exceptions, but only after the Finally block has run.
            Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
            Return returnValue
        Finally
            ' Only a connection that this call found exactly Closed is closed again. If it was
            ' found Closed, it is opened above and closed here. If it was found Open, it is never
            ' reopened and stays open for the caller's later work. A state that is neither Open
            ' nor Closed is opened above and is not closed here.
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                Me.Adapter.InsertCommand.Connection.Close()
            End If
        End Try
    End Function

End Class
End Namespace
