' The typed master DataSets the repo lacks: columns as their Db classes name them (lengths guessed, as in
' db/tables); the members the Db classes call. Base classes in Common/MasterDataSet.vb.
Public Class MTM_AFTER_OPE_DEATH_DIVDataSet : Inherits Common.MasterDataSet
    Public Sub New()
        ' A new table instance is created for each DataSet, so two DataSets of this type never
        ' hold the same table object.
        MyBase.New(New MTM_AFTER_OPE_DEATH_DIVDataTable)
    End Sub
    ''' <summary>
    ''' The generic argument ties this table to MTM_AFTER_OPE_DEATH_DIVRow, the row type declared
    ''' just below, so rows this table produces are of that type.
    ''' </summary>
    Public Class MTM_AFTER_OPE_DEATH_DIVDataTable : Inherits Common.MasterTable(Of MTM_AFTER_OPE_DEATH_DIVRow)
        Public Sub New()
            ' Four name/length pairs follow the table name: AFTER_OPE_DEATH_DIV_CD at 10,
            ' AFTER_OPE_DEATH_DIV_NM at 100, AFTER_OPE_DEATH_DIV_RNM at 40 and FIXED_CD at 1. The
            ' properties below look these up by the same strings.
            MyBase.New("MTM_AFTER_OPE_DEATH_DIV", "AFTER_OPE_DEATH_DIV_CD", 10, "AFTER_OPE_DEATH_DIV_NM", 100, "AFTER_OPE_DEATH_DIV_RNM", 40, "FIXED_CD", 1)
        End Sub
        ''' <summary>
        ''' Evaluated once, after MyBase.New has run, so it holds the column created by the base
        ''' constructor. If the string here did not match a name passed above, the lookup would find
        ''' no column.
        ''' </summary>
        Public ReadOnly Property AFTER_OPE_DEATH_DIV_CDColumn As DataColumn = Columns("AFTER_OPE_DEATH_DIV_CD")
        Public ReadOnly Property AFTER_OPE_DEATH_DIV_NMColumn As DataColumn = Columns("AFTER_OPE_DEATH_DIV_NM")
        Public ReadOnly Property AFTER_OPE_DEATH_DIV_RNMColumn As DataColumn = Columns("AFTER_OPE_DEATH_DIV_RNM")
        ''' <summary>
        ''' FIXED_CD is the one column in this table given a length of 1.
        ''' </summary>
        Public ReadOnly Property FIXED_CDColumn As DataColumn = Columns("FIXED_CD")
    End Class
    Public Class MTM_AFTER_OPE_DEATH_DIVRow : Inherits Common.MasterRow
        ''' <summary>
        ''' DataRowBuilder is the argument ADO.NET supplies when a DataTable creates a row, so rows
        ''' of this type come from the table rather than from New in calling code.
        ''' </summary>
        Public Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class
End Class
Public Class MTM_AREA_GRPDataSet : Inherits Common.MasterDataSet
    Public Sub New()
        MyBase.New(New MTM_AREA_GRPDataTable)
    End Sub
    Public Class MTM_AREA_GRPDataTable : Inherits Common.MasterTable(Of MTM_AREA_GRPRow)
        Public Sub New()
            ' DSPORDER gets length 0, unlike the text columns. The value is passed unchanged to
            ' Common.MasterTable, and any meaning given to 0 is decided there.
            MyBase.New("MTM_AREA_GRP", "AREA_GRP_CD", 10, "AREA_GRP_NM", 100, "DSPORDER", 0)
        End Sub
        Public ReadOnly Property AREA_GRP_CDColumn As DataColumn = Columns("AREA_GRP_CD")
        Public ReadOnly Property AREA_GRP_NMColumn As DataColumn = Columns("AREA_GRP_NM")
        ''' <summary>
        ''' Like every column property here, it is read-only and fixed at construction. If the
        ''' column under this name were later removed or replaced in Columns, the property would
        ''' still return the old object.
        ''' </summary>
        Public ReadOnly Property DSPORDERColumn As DataColumn = Columns("DSPORDER")
    End Class
    Public Class MTM_AREA_GRPRow : Inherits Common.MasterRow
        Public Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class
End Class
Public Class MTM_ASST_TABDataSet : Inherits Common.MasterDataSet
    Public Sub New()
        MyBase.New(New MTM_ASST_TABDataTable)
    End Sub
    Public Class MTM_ASST_TABDataTable : Inherits Common.MasterTable(Of MTM_ASST_TABRow)
        Public Sub New()
            ' Only two columns, TAB_CD at 10 and TAB_NM at 100. MTM_INSPECT_TABDataTable below
            ' declares the same pair under a different table name.
            MyBase.New("MTM_ASST_TAB", "TAB_CD", 10, "TAB_NM", 100)
        End Sub
        Public ReadOnly Property TAB_CDColumn As DataColumn = Columns("TAB_CD")
        Public ReadOnly Property TAB_NMColumn As DataColumn = Columns("TAB_NM")
    End Class
    Public Class MTM_ASST_TABRow : Inherits Common.MasterRow
        Public Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class
End Class
Public Class MTM_CAESAREAN_OPERATIONDataSet : Inherits Common.MasterDataSet
    Public Sub New()
        MyBase.New(New MTM_CAESAREAN_OPERATIONDataTable)
    End Sub
    Public Class MTM_CAESAREAN_OPERATIONDataTable : Inherits Common.MasterTable(Of MTM_CAESAREAN_OPERATIONRow)
        Public Sub New()
            ' CHK_CD and CHK_NM do not repeat the table name the way most code and name columns
            ' here do, so the properties are CHK_CDColumn and CHK_NMColumn.
            MyBase.New("MTM_CAESAREAN_OPERATION", "CHK_CD", 10, "CHK_NM", 100, "FIXED_CD", 1)
        End Sub
        Public ReadOnly Property CHK_CDColumn As DataColumn = Columns("CHK_CD")
        Public ReadOnly Property CHK_NMColumn As DataColumn = Columns("CHK_NM")
        Public ReadOnly Property FIXED_CDColumn As DataColumn = Columns("FIXED_CD")
    End Class
    Public Class MTM_CAESAREAN_OPERATIONRow : Inherits Common.MasterRow
        Public Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class
End Class
Public Class MTM_CB_SB_LCTDataSet : Inherits Common.MasterDataSet
    Public Sub New()
        MyBase.New(New MTM_CB_SB_LCTDataTable)
    End Sub
    Public Class MTM_CB_SB_LCTDataTable : Inherits Common.MasterTable(Of MTM_CB_SB_LCTRow)
        Public Sub New()
            ' Four columns: SB_LCT_CD at 10, SB_LCT_NM at 100, SB_LCT_RNM at 40 and DSPORDER at 0.
            ' MTM_TEST_ASST_DIV uses the same lengths in the same order.
            MyBase.New("MTM_CB_SB_LCT", "SB_LCT_CD", 10, "SB_LCT_NM", 100, "SB_LCT_RNM", 40, "DSPORDER", 0)
        End Sub
        Public ReadOnly Property SB_LCT_CDColumn As DataColumn = Columns("SB_LCT_CD")
        Public ReadOnly Property SB_LCT_NMColumn As DataColumn = Columns("SB_LCT_NM")
        Public ReadOnly Property SB_LCT_RNMColumn As DataColumn = Columns("SB_LCT_RNM")
        Public ReadOnly Property DSPORDERColumn As DataColumn = Columns("DSPORDER")
    End Class
    Public Class MTM_CB_SB_LCTRow : Inherits Common.MasterRow
        Public Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class
End Class
Public Class MTM_DISEASE_DIVDataSet : Inherits Common.MasterDataSet
    Public Sub New()
        MyBase.New(New MTM_DISEASE_DIVDataTable)
    End Sub
    Public Class MTM_DISEASE_DIVDataTable : Inherits Common.MasterTable(Of MTM_DISEASE_DIVRow)
        Public Sub New()
            ' This is the widest list in the file: five pairs, ten arguments after the table name,
            ' ending with DSPORDER at 0 and FIXED_CD at 1. Every call in this file puts each name
            ' first and its length second.
            MyBase.New("MTM_DISEASE_DIV", "DISEASE_DIV_CD", 10, "DISEASE_DIV_NM", 100, "DISEASE_DIV_RNM", 40, "DSPORDER", 0, "FIXED_CD", 1)
        End Sub
        Public ReadOnly Property DISEASE_DIV_CDColumn As DataColumn = Columns("DISEASE_DIV_CD")
        Public ReadOnly Property DISEASE_DIV_NMColumn As DataColumn = Columns("DISEASE_DIV_NM")
        Public ReadOnly Property DISEASE_DIV_RNMColumn As DataColumn = Columns("DISEASE_DIV_RNM")
        Public ReadOnly Property DSPORDERColumn As DataColumn = Columns("DSPORDER")
        ''' <summary>
        ''' This table and MTM_AFTER_OPE_DEATH_DIV are the only ones here with FIXED_CD, and both
        ''' declare it with length 1.
        ''' </summary>
        Public ReadOnly Property FIXED_CDColumn As DataColumn = Columns("FIXED_CD")
    End Class
    Public Class MTM_DISEASE_DIVRow : Inherits Common.MasterRow
        Public Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class
End Class
Public Class MTM_DISEASE_DIV_DSP_ITMDataSet : Inherits Common.MasterDataSet
    Public Sub New()
        MyBase.New(New MTM_DISEASE_DIV_DSP_ITMDataTable)
    End Sub
    Public Class MTM_DISEASE_DIV_DSP_ITMDataTable : Inherits Common.MasterTable(Of MTM_DISEASE_DIV_DSP_ITMRow)
        Public Sub New()
            ' ITEM_CD at 10 and ITEM_NM at 100 is the same pair MTM_DISEASE_MDFR_DIV_DSP_ITM and
            ' MTM_OPE_GRP_DSP_ITM use. Only the first argument, the table name, tells the three
            ' apart.
            MyBase.New("MTM_DISEASE_DIV_DSP_ITM", "ITEM_CD", 10, "ITEM_NM", 100)
        End Sub
        Public ReadOnly Property ITEM_CDColumn As DataColumn = Columns("ITEM_CD")
        Public ReadOnly Property ITEM_NMColumn As DataColumn = Columns("ITEM_NM")
    End Class
    Public Class MTM_DISEASE_DIV_DSP_ITMRow : Inherits Common.MasterRow
        Public Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class
End Class
Public Class MTM_DISEASE_MDFR_DIV_DSP_ITMDataSet : Inherits Common.MasterDataSet
    Public Sub New()
        MyBase.New(New MTM_DISEASE_MDFR_DIV_DSP_ITMDataTable)
    End Sub
    Public Class MTM_DISEASE_MDFR_DIV_DSP_ITMDataTable : Inherits Common.MasterTable(Of MTM_DISEASE_MDFR_DIV_DSP_ITMRow)
        Public Sub New()
            ' The columns match MTM_DISEASE_DIV_DSP_ITMDataTable, but this is a separate type, so
            ' a table of one cannot be passed where the other is expected.
            MyBase.New("MTM_DISEASE_MDFR_DIV_DSP_ITM", "ITEM_CD", 10, "ITEM_NM", 100)
        End Sub
        Public ReadOnly Property ITEM_CDColumn As DataColumn = Columns("ITEM_CD")
        Public ReadOnly Property ITEM_NMColumn As DataColumn = Columns("ITEM_NM")
    End Class
    Public Class MTM_DISEASE_MDFR_DIV_DSP_ITMRow : Inherits Common.MasterRow
        Public Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class
End Class
Public Class MTM_EMERGENCY_SEVERE_DIVDataSet : Inherits Common.MasterDataSet
    Public Sub New()
        MyBase.New(New MTM_EMERGENCY_SEVERE_DIVDataTable)
    End Sub
    Public Class MTM_EMERGENCY_SEVERE_DIVDataTable : Inherits Common.MasterTable(Of MTM_EMERGENCY_SEVERE_DIVRow)
        Public Sub New()
            ' SEVERE_DIV_CD and SEVERE_DIV_NM leave out the EMERGENCY_ part of the table name, so
            ' column names here cannot be derived mechanically from table names.
            MyBase.New("MTM_EMERGENCY_SEVERE_DIV", "SEVERE_DIV_CD", 10, "SEVERE_DIV_NM", 100, "DSPORDER", 0)
        End Sub
        Public ReadOnly Property SEVERE_DIV_CDColumn As DataColumn = Columns("SEVERE_DIV_CD")
        Public ReadOnly Property SEVERE_DIV_NMColumn As DataColumn = Columns("SEVERE_DIV_NM")
        Public ReadOnly Property DSPORDERColumn As DataColumn = Columns("DSPORDER")
    End Class
    Public Class MTM_EMERGENCY_SEVERE_DIVRow : Inherits Common.MasterRow
        Public Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class
End Class
Public Class MTM_INFECTION_FLGDataSet : Inherits Common.MasterDataSet
    Public Sub New()
        MyBase.New(New MTM_INFECTION_FLGDataTable)
    End Sub
    Public Class MTM_INFECTION_FLGDataTable : Inherits Common.MasterTable(Of MTM_INFECTION_FLGRow)
        Public Sub New()
            ' Two pairs only: INFECTION_FLG_CD at 10 and INFECTION_FLG_NM at 100.
            MyBase.New("MTM_INFECTION_FLG", "INFECTION_FLG_CD", 10, "INFECTION_FLG_NM", 100)
        End Sub
        Public ReadOnly Property INFECTION_FLG_CDColumn As DataColumn = Columns("INFECTION_FLG_CD")
        Public ReadOnly Property INFECTION_FLG_NMColumn As DataColumn = Columns("INFECTION_FLG_NM")
    End Class
    Public Class MTM_INFECTION_FLGRow : Inherits Common.MasterRow
        Public Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class
End Class
Public Class MTM_INSPECT_TABDataSet : Inherits Common.MasterDataSet
    Public Sub New()
        MyBase.New(New MTM_INSPECT_TABDataTable)
    End Sub
    Public Class MTM_INSPECT_TABDataTable : Inherits Common.MasterTable(Of MTM_INSPECT_TABRow)
        Public Sub New()
            ' The TAB_CD/TAB_NM layout is the same as MTM_ASST_TAB, but the two lists are written
            ' out separately, so editing one leaves the other unchanged.
            MyBase.New("MTM_INSPECT_TAB", "TAB_CD", 10, "TAB_NM", 100)
        End Sub
        Public ReadOnly Property TAB_CDColumn As DataColumn = Columns("TAB_CD")
        Public ReadOnly Property TAB_NMColumn As DataColumn = Columns("TAB_NM")
    End Class
    Public Class MTM_INSPECT_TABRow : Inherits Common.MasterRow
        Public Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class
End Class
Public Class MTM_MED_COST_ITMDataSet : Inherits Common.MasterDataSet
    Public Sub New()
        MyBase.New(New MTM_MED_COST_ITMDataTable)
    End Sub
    Public Class MTM_MED_COST_ITMDataTable : Inherits Common.MasterTable(Of MTM_MED_COST_ITMRow)
        Public Sub New()
            ' These lengths are shorter than in most tables here: MED_COST_CD at 2 and MED_COST_NM
            ' at 10. TOTAL_OBJECT_FLG gets 0, as DSPORDER does elsewhere.
            MyBase.New("MTM_MED_COST_ITM", "MED_COST_CD", 2, "MED_COST_NM", 10, "TOTAL_OBJECT_FLG", 0)
        End Sub
        Public ReadOnly Property MED_COST_CDColumn As DataColumn = Columns("MED_COST_CD")
        Public ReadOnly Property MED_COST_NMColumn As DataColumn = Columns("MED_COST_NM")
        Public ReadOnly Property TOTAL_OBJECT_FLGColumn As DataColumn = Columns("TOTAL_OBJECT_FLG")
    End Class
    Public Class MTM_MED_COST_ITMRow : Inherits Common.MasterRow
        Public Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class
End Class
Public Class MTM_OPE_CNTDataSet : Inherits Common.MasterDataSet
    Public Sub New()
        MyBase.New(New MTM_OPE_CNTDataTable)
    End Sub
    Public Class MTM_OPE_CNTDataTable : Inherits Common.MasterTable(Of MTM_OPE_CNTRow)
        Public Sub New()
            ' OPE_COUNT_CD at 2 and OPE_COUNT at 30. The second column has no _NM suffix, so its
            ' property is OPE_COUNTColumn.
            MyBase.New("MTM_OPE_CNT", "OPE_COUNT_CD", 2, "OPE_COUNT", 30)
        End Sub
        Public ReadOnly Property OPE_COUNT_CDColumn As DataColumn = Columns("OPE_COUNT_CD")
        Public ReadOnly Property OPE_COUNTColumn As DataColumn = Columns("OPE_COUNT")
    End Class
    Public Class MTM_OPE_CNTRow : Inherits Common.MasterRow
        Public Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class
End Class
Public Class MTM_OPE_GRP_DSP_ITMDataSet : Inherits Common.MasterDataSet
    Public Sub New()
        MyBase.New(New MTM_OPE_GRP_DSP_ITMDataTable)
    End Sub
    Public Class MTM_OPE_GRP_DSP_ITMDataTable : Inherits Common.MasterTable(Of MTM_OPE_GRP_DSP_ITMRow)
        Public Sub New()
            MyBase.New("MTM_OPE_GRP_DSP_ITM", "ITEM_CD", 10, "ITEM_NM", 100)
        End Sub
        Public ReadOnly Property ITEM_CDColumn As DataColumn = Columns("ITEM_CD")
        Public ReadOnly Property ITEM_NMColumn As DataColumn = Columns("ITEM_NM")
    End Class
    Public Class MTM_OPE_GRP_DSP_ITMRow : Inherits Common.MasterRow
        Public Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class
End Class
Public Class MTM_OPE_PART_CNTDataSet : Inherits Common.MasterDataSet
    Public Sub New()
        MyBase.New(New MTM_OPE_PART_CNTDataTable)
    End Sub
    Public Class MTM_OPE_PART_CNTDataTable : Inherits Common.MasterTable(Of MTM_OPE_PART_CNTRow)
        Public Sub New()
            ' Unlike MTM_OPE_CNT, whose code column is 2 long, OPE_PART_CD here is 10 long, while
            ' the text column stays at 30.
            MyBase.New("MTM_OPE_PART_CNT", "OPE_PART_CD", 10, "OPE_PART", 30)
        End Sub
        Public ReadOnly Property OPE_PART_CDColumn As DataColumn = Columns("OPE_PART_CD")
        Public ReadOnly Property OPE_PARTColumn As DataColumn = Columns("OPE_PART")
    End Class
    Public Class MTM_OPE_PART_CNTRow : Inherits Common.MasterRow
        Public Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class
End Class
Public Class MTM_OPE_PLAN_EMERGENCYDataSet : Inherits Common.MasterDataSet
    Public Sub New()
        MyBase.New(New MTM_OPE_PLAN_EMERGENCYDataTable)
    End Sub
    Public Class MTM_OPE_PLAN_EMERGENCYDataTable : Inherits Common.MasterTable(Of MTM_OPE_PLAN_EMERGENCYRow)
        Public Sub New()
            ' The column names and lengths match MTM_PLAN_EMERGENCYDataTable exactly; only the
            ' table name passed first differs.
            MyBase.New("MTM_OPE_PLAN_EMERGENCY", "PLAN_EMERGENCY_CD", 10, "PLAN_EMERGENCY_NM", 100)
        End Sub
        Public ReadOnly Property PLAN_EMERGENCY_CDColumn As DataColumn = Columns("PLAN_EMERGENCY_CD")
        Public ReadOnly Property PLAN_EMERGENCY_NMColumn As DataColumn = Columns("PLAN_EMERGENCY_NM")
    End Class
    Public Class MTM_OPE_PLAN_EMERGENCYRow : Inherits Common.MasterRow
        Public Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class
End Class
Public Class MTM_OTHER_DEPTDataSet : Inherits Common.MasterDataSet
    Public Sub New()
        MyBase.New(New MTM_OTHER_DEPTDataTable)
    End Sub
    Public Class MTM_OTHER_DEPTDataTable : Inherits Common.MasterTable(Of MTM_OTHER_DEPTRow)
        Public Sub New()
            MyBase.New("MTM_OTHER_DEPT", "OTHER_DEPT_CD", 10, "OTHER_DEPT_NM", 100)
        End Sub
        Public ReadOnly Property OTHER_DEPT_CDColumn As DataColumn = Columns("OTHER_DEPT_CD")
        Public ReadOnly Property OTHER_DEPT_NMColumn As DataColumn = Columns("OTHER_DEPT_NM")
    End Class
    Public Class MTM_OTHER_DEPTRow : Inherits Common.MasterRow
        Public Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class
End Class
Public Class MTM_PLAN_EMERGENCYDataSet : Inherits Common.MasterDataSet
    Public Sub New()
        MyBase.New(New MTM_PLAN_EMERGENCYDataTable)
    End Sub
    Public Class MTM_PLAN_EMERGENCYDataTable : Inherits Common.MasterTable(Of MTM_PLAN_EMERGENCYRow)
        Public Sub New()
            ' Same pairs as MTM_OPE_PLAN_EMERGENCY above. A length changed here is not mirrored
            ' there.
            MyBase.New("MTM_PLAN_EMERGENCY", "PLAN_EMERGENCY_CD", 10, "PLAN_EMERGENCY_NM", 100)
        End Sub
        Public ReadOnly Property PLAN_EMERGENCY_CDColumn As DataColumn = Columns("PLAN_EMERGENCY_CD")
        Public ReadOnly Property PLAN_EMERGENCY_NMColumn As DataColumn = Columns("PLAN_EMERGENCY_NM")
    End Class
    Public Class MTM_PLAN_EMERGENCYRow : Inherits Common.MasterRow
        Public Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class
End Class
Public Class MTM_RELATIONDataSet : Inherits Common.MasterDataSet
    Public Sub New()
        MyBase.New(New MTM_RELATIONDataTable)
    End Sub
    Public Class MTM_RELATIONDataTable : Inherits Common.MasterTable(Of MTM_RELATIONRow)
        Public Sub New()
            ' These are the smallest lengths among the four-column tables: RELATION_CD at 2,
            ' RELATION_NM at 20, RELATION_RNM at 10 and DSPORDER at 0.
            MyBase.New("MTM_RELATION", "RELATION_CD", 2, "RELATION_NM", 20, "RELATION_RNM", 10, "DSPORDER", 0)
        End Sub
        Public ReadOnly Property RELATION_CDColumn As DataColumn = Columns("RELATION_CD")
        Public ReadOnly Property RELATION_NMColumn As DataColumn = Columns("RELATION_NM")
        Public ReadOnly Property RELATION_RNMColumn As DataColumn = Columns("RELATION_RNM")
        Public ReadOnly Property DSPORDERColumn As DataColumn = Columns("DSPORDER")
    End Class
    Public Class MTM_RELATIONRow : Inherits Common.MasterRow
        Public Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class
End Class
Public Class MTM_TEST_ASST_DIVDataSet : Inherits Common.MasterDataSet
    Public Sub New()
        MyBase.New(New MTM_TEST_ASST_DIVDataTable)
    End Sub
    Public Class MTM_TEST_ASST_DIVDataTable : Inherits Common.MasterTable(Of MTM_TEST_ASST_DIVRow)
        Public Sub New()
            ' The layout mirrors MTM_CB_SB_LCT: code at 10, name at 100, RNM at 40, DSPORDER at 0.
            MyBase.New("MTM_TEST_ASST_DIV", "TEST_ASST_DIV_CD", 10, "TEST_ASST_DIV_NM", 100, "TEST_ASST_DIV_RNM", 40, "DSPORDER", 0)
        End Sub
        Public ReadOnly Property TEST_ASST_DIV_CDColumn As DataColumn = Columns("TEST_ASST_DIV_CD")
        Public ReadOnly Property TEST_ASST_DIV_NMColumn As DataColumn = Columns("TEST_ASST_DIV_NM")
        Public ReadOnly Property TEST_ASST_DIV_RNMColumn As DataColumn = Columns("TEST_ASST_DIV_RNM")
        Public ReadOnly Property DSPORDERColumn As DataColumn = Columns("DSPORDER")
    End Class
    Public Class MTM_TEST_ASST_DIVRow : Inherits Common.MasterRow
        Public Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class
End Class
Public Class MTM_VARIANCE_TYPEDataSet : Inherits Common.MasterDataSet
    Public Sub New()
        MyBase.New(New MTM_VARIANCE_TYPEDataTable)
    End Sub
    Public Class MTM_VARIANCE_TYPEDataTable : Inherits Common.MasterTable(Of MTM_VARIANCE_TYPERow)
        Public Sub New()
            ' Three columns ending in DSPORDER, the same layout as MTM_AREA_GRP and
            ' MTM_EMERGENCY_SEVERE_DIV.
            MyBase.New("MTM_VARIANCE_TYPE", "VARIANCE_TYPE_CD", 10, "VARIANCE_TYPE_NM", 100, "DSPORDER", 0)
        End Sub
        Public ReadOnly Property VARIANCE_TYPE_CDColumn As DataColumn = Columns("VARIANCE_TYPE_CD")
        Public ReadOnly Property VARIANCE_TYPE_NMColumn As DataColumn = Columns("VARIANCE_TYPE_NM")
        Public ReadOnly Property DSPORDERColumn As DataColumn = Columns("DSPORDER")
    End Class
    Public Class MTM_VARIANCE_TYPERow : Inherits Common.MasterRow
        ''' <summary>
        ''' As in every Row class in this file, the builder goes straight to Common.MasterRow with
        ''' nothing added.
        ''' </summary>
        Public Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class
End Class
