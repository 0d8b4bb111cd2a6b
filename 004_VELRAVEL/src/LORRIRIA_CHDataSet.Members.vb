' Generated members the designer pieces of LORRIRIA_CHDataSet lack (delegate, RowChangeEvent, column accessors).
Partial Public Class LORRIRIA_CHDataSet
    ''' <summary>
    ''' Handlers bound to this delegate receive the raising object as sender and a
    ''' LORRIRIA_CHRowChangeEvent holding the affected row and its DataRowAction. Any Sub with the
    ''' parameter list (Object, LORRIRIA_CHRowChangeEvent) can be attached with AddressOf. Changing
    ''' this signature breaks every handler written against it, so it and the event-args class below
    ''' must change together.
    ''' </summary>
    Public Delegate Sub LORRIRIA_CHRowChangeEventHandler(ByVal sender As Object, ByVal e As LORRIRIA_CHRowChangeEvent)
    Partial Public Class LORRIRIA_CHDataTable
        ''' <summary>
        ''' Each accessor in this table returns the stored DataColumn object, not a cell value. Read
        ''' a row's value with row(table.REFERENCE_REMARKSColumn). ReadOnly stops callers from
        ''' replacing the field, but the returned DataColumn is still mutable: setting AllowDBNull,
        ''' MaxLength or DefaultValue on it changes the schema for every row. If the field holds
        ''' Nothing, the getter returns Nothing.
        ''' </summary>
        Public ReadOnly Property REFERENCE_REMARKSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnREFERENCE_REMARKS
            End Get
        End Property
        ''' <summary>
        ''' Indexing a DataRow by DataColumn skips the name lookup that the string indexer performs.
        ''' A misspelled accessor name fails at compile time, whereas a misspelled string fails only
        ''' at run time.
        ''' </summary>
        Public ReadOnly Property START_CNL_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTART_CNL_CD
            End Get
        End Property
        ''' <summary>
        ''' For a column that allows DBNull, check row.IsNull(table.START_DTColumn) before reading.
        ''' Casting a DBNull cell to Date throws InvalidCastException.
        ''' </summary>
        Public ReadOnly Property START_DTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTART_DT
            End Get
        End Property
        Public ReadOnly Property START_TIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTART_TIME
            End Get
        End Property
        ''' <summary>
        ''' START_AGE, START_MONTH_AGE and START_DAY_AGE are three separate columns. This getter
        ''' hands back only the first, and nothing here ties their values to each other or to
        ''' START_DT.
        ''' </summary>
        Public ReadOnly Property START_AGEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTART_AGE
            End Get
        End Property
        Public ReadOnly Property START_MONTH_AGEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTART_MONTH_AGE
            End Get
        End Property
        Public ReadOnly Property START_DAY_AGEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTART_DAY_AGE
            End Get
        End Property
        ''' <summary>
        ''' The END_ accessors mirror the START_ ones (DT, TIME, AGE, MONTH_AGE, DAY_AGE), and
        ''' END_CNL_CD below mirrors START_CNL_CD. Adding or renaming a column in one group leaves
        ''' the other group as it was unless it is changed too.
        ''' </summary>
        Public ReadOnly Property END_DTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEND_DT
            End Get
        End Property
        Public ReadOnly Property END_TIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEND_TIME
            End Get
        End Property
        Public ReadOnly Property END_AGEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEND_AGE
            End Get
        End Property
        Public ReadOnly Property END_MONTH_AGEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEND_MONTH_AGE
            End Get
        End Property
        Public ReadOnly Property END_DAY_AGEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEND_DAY_AGE
            End Get
        End Property
        ''' <summary>
        ''' HSP_DAYS is a stored column. The getter computes nothing from START_DT or END_DT, so any
        ''' agreement between these values has to be kept by whatever writes the rows.
        ''' </summary>
        Public ReadOnly Property HSP_DAYSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSP_DAYS
            End Get
        End Property
        Public ReadOnly Property END_CNL_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEND_CNL_CD
            End Get
        End Property
        Public ReadOnly Property END_OUTCOME_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEND_OUTCOME_CD
            End Get
        End Property
        Public ReadOnly Property STATUREColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTATURE
            End Get
        End Property
        Public ReadOnly Property WEIGHTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWEIGHT
            End Get
        End Property
        ''' <summary>
        ''' INSURANCE_CD1 to CD3, INFECTION1 to 6 and ALLERGY1 to 6 are numbered sets of distinct
        ''' columns, not arrays. A loop over a set must either name each accessor or build a name
        ''' such as "INFECTION" &amp; i and look it up through the table's Columns collection. That
        ''' string indexer returns Nothing for a name that does not exist, for example i = 7.
        ''' </summary>
        Public ReadOnly Property INSURANCE_CD1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSURANCE_CD1
            End Get
        End Property
        Public ReadOnly Property INSURANCE_CD2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSURANCE_CD2
            End Get
        End Property
        Public ReadOnly Property INSURANCE_CD3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSURANCE_CD3
            End Get
        End Property
        Public ReadOnly Property CURRENT_JOB_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCURRENT_JOB_CD
            End Get
        End Property
        Public ReadOnly Property FIRST_DIAGNOSIS_DTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFIRST_DIAGNOSIS_DT
            End Get
        End Property
        Public ReadOnly Property OTHER_DEPT_CHKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT_CHK
            End Get
        End Property
        Public ReadOnly Property BLOOD_TRAN_CHKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBLOOD_TRAN_CHK
            End Get
        End Property
        Public ReadOnly Property OPE_CHKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOPE_CHK
            End Get
        End Property
        Public ReadOnly Property DPC_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPC_CD
            End Get
        End Property
        Public ReadOnly Property TOTAL_MED_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOTAL_MED_COST
            End Get
        End Property
        Public ReadOnly Property INFECTION1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINFECTION1
            End Get
        End Property
        Public ReadOnly Property INFECTION2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINFECTION2
            End Get
        End Property
        Public ReadOnly Property INFECTION3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINFECTION3
            End Get
        End Property
        Public ReadOnly Property INFECTION4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINFECTION4
            End Get
        End Property
        Public ReadOnly Property INFECTION5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINFECTION5
            End Get
        End Property
        Public ReadOnly Property INFECTION6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINFECTION6
            End Get
        End Property
        ''' <summary>
        ''' OTHER_INFECTION and, further down, OTHER_ALLERGY sit outside the numbered sets, so a
        ''' loop from 1 to 6 skips them.
        ''' </summary>
        Public ReadOnly Property OTHER_INFECTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_INFECTION
            End Get
        End Property
        Public ReadOnly Property ALLERGY1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnALLERGY1
            End Get
        End Property
        Public ReadOnly Property ALLERGY2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnALLERGY2
            End Get
        End Property
        Public ReadOnly Property ALLERGY3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnALLERGY3
            End Get
        End Property
        Public ReadOnly Property ALLERGY4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnALLERGY4
            End Get
        End Property
        Public ReadOnly Property ALLERGY5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnALLERGY5
            End Get
        End Property
        Public ReadOnly Property ALLERGY6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnALLERGY6
            End Get
        End Property
        Public ReadOnly Property OTHER_ALLERGYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_ALLERGY
            End Get
        End Property
        Public ReadOnly Property LAST_OUT_HSP_DTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLAST_OUT_HSP_DT
            End Get
        End Property
        Public ReadOnly Property LAST_SELF_OTHER_HSP_DIVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLAST_SELF_OTHER_HSP_DIV
            End Get
        End Property
        Public ReadOnly Property COMMENTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMMENT
            End Get
        End Property
        ''' <summary>
        ''' Columns ending in _FLG or _CHK are exposed exactly like every other column. Their data
        ''' types and allowed values come from the column definitions, not from these getters.
        ''' </summary>
        Public ReadOnly Property EXCLUDE_STATISTICS_FLGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEXCLUDE_STATISTICS_FLG
            End Get
        End Property
        Public ReadOnly Property REG_STATUS_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnREG_STATUS_CD
            End Get
        End Property
        Public ReadOnly Property REG_FINISHED_DTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnREG_FINISHED_DT
            End Get
        End Property
        Public ReadOnly Property REG_PERSON_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnREG_PERSON_CD
            End Get
        End Property
        ''' <summary>
        ''' The _COUNT columns here, and CNR_REG_COUNT and PATH_COUNT further down, hold stored
        ''' values. Nothing in these getters recalculates them. To build an expression such as
        ''' table.Compute("SUM(" &amp; table.DISEASE_COUNTColumn.ColumnName &amp; ")", ""), take the
        ''' name from the column so the text always matches the column's actual name.
        ''' </summary>
        Public ReadOnly Property DISEASE_COUNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDISEASE_COUNT
            End Get
        End Property
        Public ReadOnly Property OPE_COUNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOPE_COUNT
            End Get
        End Property
        Public ReadOnly Property CARE_COUNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCARE_COUNT
            End Get
        End Property
        Public ReadOnly Property TEST_COUNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEST_COUNT
            End Get
        End Property
        Public ReadOnly Property ASST_ITM1_COUNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM1_COUNT
            End Get
        End Property
        Public ReadOnly Property ASST_ITM2_COUNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASST_ITM2_COUNT
            End Get
        End Property
        Public ReadOnly Property CB_COUNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCB_COUNT
            End Get
        End Property
        Public ReadOnly Property EMERGENCY_COUNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEMERGENCY_COUNT
            End Get
        End Property
        Public ReadOnly Property OTHER_DEPT_COUNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHER_DEPT_COUNT
            End Get
        End Property
        Public ReadOnly Property MED_COST_COUNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMED_COST_COUNT
            End Get
        End Property
        Public ReadOnly Property HOUSEHOLDER_NMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHOUSEHOLDER_NM
            End Get
        End Property
        Public ReadOnly Property RELATION_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRELATION_CD
            End Get
        End Property
        Public ReadOnly Property TAKE_AMBULANCE_CHKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTAKE_AMBULANCE_CHK
            End Get
        End Property
        Public ReadOnly Property PLAN_EMERGENCY_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPLAN_EMERGENCY_CD
            End Get
        End Property
        Public ReadOnly Property CLINICAL_TRIAL_CHKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCLINICAL_TRIAL_CHK
            End Get
        End Property
        Public ReadOnly Property CNR_REG_COUNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCNR_REG_COUNT
            End Get
        End Property
        ''' <summary>
        ''' CNR_REG_COUNT and CNR_REG_EXPECTED_COUNT are independent columns, and no comparison
        ''' between them is made here.
        ''' </summary>
        Public ReadOnly Property CNR_REG_EXPECTED_COUNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCNR_REG_EXPECTED_COUNT
            End Get
        End Property
        Public ReadOnly Property SAME_DISEASE_LAST_HSP_DTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSAME_DISEASE_LAST_HSP_DT
            End Get
        End Property
        Public ReadOnly Property REMARKSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnREMARKS
            End Get
        End Property
        Public ReadOnly Property HSP_INFECTION_CHKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSP_INFECTION_CHK
            End Get
        End Property
        Public ReadOnly Property DISEASE_READMISSION_FLGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDISEASE_READMISSION_FLG
            End Get
        End Property
        Public ReadOnly Property PATH_COUNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPATH_COUNT
            End Get
        End Property
        Public ReadOnly Property PAST_JOB_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAST_JOB_CD
            End Get
        End Property
        Public ReadOnly Property LIVE_TOGETHER_STATE_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLIVE_TOGETHER_STATE_CD
            End Get
        End Property
        Public ReadOnly Property INTRODUCTION_CHKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINTRODUCTION_CHK
            End Get
        End Property
        Public ReadOnly Property TIME_OUT_FLGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTIME_OUT_FLG
            End Get
        End Property
        ''' <summary>
        ''' DATA_CAPTURE_DT, LASTUPDUSER_CD and LASTUPD_DT also exist under the same names in
        ''' LORRIRIA_DPCDataTable. Each getter returns its own table's column object. Indexing a row
        ''' of one table with a column from the other throws ArgumentException because that column
        ''' does not belong to the row's table.
        ''' </summary>
        Public ReadOnly Property DATA_CAPTURE_DTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDATA_CAPTURE_DT
            End Get
        End Property
        Public ReadOnly Property NEW_REG_DTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNEW_REG_DT
            End Get
        End Property
        Public ReadOnly Property LASTUPDUSER_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLASTUPDUSER_CD
            End Get
        End Property
        Public ReadOnly Property LASTUPD_DTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLASTUPD_DT
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Carries one LORRIRIA_CHRow and the DataRowAction applied to it. Both are fixed when the
    ''' object is created and cannot change afterwards.
    ''' </summary>
    Public Class LORRIRIA_CHRowChangeEvent
        Inherits Global.System.EventArgs
        ''' <summary>
        ''' This single declaration makes both fields Public ReadOnly, each with its own type. They
        ''' can be assigned only in the constructor, so every handler sees exactly the values passed
        ''' to New.
        ''' </summary>
        Public ReadOnly Row As LORRIRIA_CHRow, Action As Global.System.Data.DataRowAction
        ''' <summary>
        ''' Neither argument is checked, so New(Nothing, DataRowAction.Nothing) is accepted and
        ''' stored as given. DataRowAction is a flags enumeration, so Action can also hold a
        ''' combination such as DataRowAction.Add Or DataRowAction.Commit.
        ''' </summary>
        Public Sub New(ByVal row As LORRIRIA_CHRow, ByVal action As Global.System.Data.DataRowAction)
            ' VB names are case-insensitive, so inside New the bare names row and action refer to
            ' the parameters, and only the Me. qualifier reaches the fields. Written as Row = row,
            ' the statement would assign the parameter to itself and leave the field Nothing. The
            ' colon just joins two independent statements, and their order does not matter.
            Me.Row = row : Me.Action = action
        End Sub
    End Class
End Class
