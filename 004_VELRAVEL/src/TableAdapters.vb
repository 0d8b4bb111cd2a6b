' The TableAdapters the repo lacks: each gives its adapter through Common.TableAdapterBase (INSERT of all the
' DataTable's columns, UPDATE by the key).
Namespace LORRIRIA_CAREDataSetTableAdapters
    ''' <summary>
    ''' The body is empty, so VB supplies a public parameterless constructor that calls
    ''' TableAdapterBase's parameterless MyBase.New. All of the adapter's behaviour comes from the
    ''' generic base closed over LORRIRIA_CAREDataTable.
    ''' </summary>
    Public Class LORRIRIA_CARETableAdapter : Inherits Common.TableAdapterBase(Of LORRIRIA_CAREDataSet.LORRIRIA_CAREDataTable) : End Class
End Namespace
Namespace LORRIRIA_CBDataSetTableAdapters
    ''' <summary>
    ''' The namespace name is the DataSet name plus TableAdapters, the layout Visual Studio uses for
    ''' designer-generated adapters. Code written as
    ''' LORRIRIA_CBDataSetTableAdapters.LORRIRIA_CBTableAdapter therefore resolves to this class.
    ''' </summary>
    Public Class LORRIRIA_CBTableAdapter : Inherits Common.TableAdapterBase(Of LORRIRIA_CBDataSet.LORRIRIA_CBDataTable) : End Class
End Namespace
Namespace LORRIRIA_CB_CHILDDataSetTableAdapters
    ''' <summary>
    ''' Each adapter closes TableAdapterBase over a different DataTable type. This makes each one a
    ''' distinct class, so adapters for different tables are not interchangeable.
    ''' </summary>
    Public Class LORRIRIA_CB_CHILDTableAdapter : Inherits Common.TableAdapterBase(Of LORRIRIA_CB_CHILDDataSet.LORRIRIA_CB_CHILDDataTable) : End Class
End Namespace
Namespace LORRIRIA_CB_SBDataSetTableAdapters
    Public Class LORRIRIA_CB_SBTableAdapter : Inherits Common.TableAdapterBase(Of LORRIRIA_CB_SBDataSet.LORRIRIA_CB_SBDataTable) : End Class
End Namespace
Namespace LORRIRIA_DEATHDataSetTableAdapters
    ''' <summary>
    ''' The DataTable type is named through its DataSet (outer class, then nested table), matching
    ''' how the typed DataSets in MasterDataSets.vb nest their tables.
    ''' </summary>
    Public Class LORRIRIA_DEATHTableAdapter : Inherits Common.TableAdapterBase(Of LORRIRIA_DEATHDataSet.LORRIRIA_DEATHDataTable) : End Class
End Namespace
Namespace LORRIRIA_DOCTORDataSetTableAdapters
    Public Class LORRIRIA_DOCTORTableAdapter : Inherits Common.TableAdapterBase(Of LORRIRIA_DOCTORDataSet.LORRIRIA_DOCTORDataTable) : End Class
End Namespace
Namespace LORRIRIA_EMERGENCYDataSetTableAdapters
    Public Class LORRIRIA_EMERGENCYTableAdapter : Inherits Common.TableAdapterBase(Of LORRIRIA_EMERGENCYDataSet.LORRIRIA_EMERGENCYDataTable) : End Class
End Namespace
Namespace LORRIRIA_LENDDataSetTableAdapters
    Public Class LORRIRIA_LENDTableAdapter : Inherits Common.TableAdapterBase(Of LORRIRIA_LENDDataSet.LORRIRIA_LENDDataTable) : End Class
End Namespace
Namespace LORRIRIA_LENDITMDataSetTableAdapters
    Public Class LORRIRIA_LENDITMTableAdapter : Inherits Common.TableAdapterBase(Of LORRIRIA_LENDITMDataSet.LORRIRIA_LENDITMDataTable) : End Class
End Namespace
Namespace LORRIRIA_OPE_DOCTORDataSetTableAdapters
    Public Class LORRIRIA_OPE_DOCTORTableAdapter : Inherits Common.TableAdapterBase(Of LORRIRIA_OPE_DOCTORDataSet.LORRIRIA_OPE_DOCTORDataTable) : End Class
End Namespace
Namespace LORRIRIA_PATHDataSetTableAdapters
    Public Class LORRIRIA_PATHTableAdapter : Inherits Common.TableAdapterBase(Of LORRIRIA_PATHDataSet.LORRIRIA_PATHDataTable) : End Class
End Namespace
Namespace LORRIRIA_TESTDataSetTableAdapters
    Public Class LORRIRIA_TESTTableAdapter : Inherits Common.TableAdapterBase(Of LORRIRIA_TESTDataSet.LORRIRIA_TESTDataTable) : End Class
End Namespace
Namespace LORRIRIA_WARDDataSetTableAdapters
    ''' <summary>
    ''' This is the last LORRIRIA_ adapter. From here on, the type arguments are MTM_ and then XTM_
    ''' master tables, in the same one-namespace-per-adapter layout.
    ''' </summary>
    Public Class LORRIRIA_WARDTableAdapter : Inherits Common.TableAdapterBase(Of LORRIRIA_WARDDataSet.LORRIRIA_WARDDataTable) : End Class
End Namespace
Namespace MTM_ADDRESSDataSetTableAdapters
    ''' <summary>
    ''' Like every adapter without its own constructor here, this one depends on TableAdapterBase
    ''' having an accessible parameterless constructor.
    ''' </summary>
    Public Class MTM_ADDRESSTableAdapter : Inherits Common.TableAdapterBase(Of MTM_ADDRESSDataSet.MTM_ADDRESSDataTable) : End Class
End Namespace
Namespace MTM_AFTER_OPE_DEATH_DIVDataSetTableAdapters
    ''' <summary>
    ''' Bound to the DataTable in MasterDataSets.vb whose constructor names table
    ''' MTM_AFTER_OPE_DEATH_DIV and its four columns. The columns this adapter sees are the ones
    ''' listed there.
    ''' </summary>
    Public Class MTM_AFTER_OPE_DEATH_DIVTableAdapter : Inherits Common.TableAdapterBase(Of MTM_AFTER_OPE_DEATH_DIVDataSet.MTM_AFTER_OPE_DEATH_DIVDataTable) : End Class
End Namespace
Namespace MTM_ALLERGYDataSetTableAdapters
    Public Class MTM_ALLERGYTableAdapter : Inherits Common.TableAdapterBase(Of MTM_ALLERGYDataSet.MTM_ALLERGYDataTable) : End Class
End Namespace
Namespace MTM_ANESTHESIADataSetTableAdapters
    Public Class MTM_ANESTHESIATableAdapter : Inherits Common.TableAdapterBase(Of MTM_ANESTHESIADataSet.MTM_ANESTHESIADataTable) : End Class
End Namespace
Namespace MTM_AREADataSetTableAdapters
    Public Class MTM_AREATableAdapter : Inherits Common.TableAdapterBase(Of MTM_AREADataSet.MTM_AREADataTable) : End Class
End Namespace
Namespace MTM_AREA_GRPDataSetTableAdapters
    ''' <summary>
    ''' Works over MTM_AREA_GRPDataTable, which declares AREA_GRP_CD, AREA_GRP_NM and DSPORDER. A
    ''' column added to that constructor needs no change here.
    ''' </summary>
    Public Class MTM_AREA_GRPTableAdapter : Inherits Common.TableAdapterBase(Of MTM_AREA_GRPDataSet.MTM_AREA_GRPDataTable) : End Class
End Namespace
Namespace MTM_ASA_PS_GRPDataSetTableAdapters
    Public Class MTM_ASA_PS_GRPTableAdapter : Inherits Common.TableAdapterBase(Of MTM_ASA_PS_GRPDataSet.MTM_ASA_PS_GRPDataTable) : End Class
End Namespace
Namespace MTM_ASST1_ITMDataSetTableAdapters
    Public Class MTM_ASST1_ITMTableAdapter : Inherits Common.TableAdapterBase(Of MTM_ASST1_ITMDataSet.MTM_ASST1_ITMDataTable) : End Class
End Namespace
Namespace MTM_ASST2_CNTDataSetTableAdapters
    Public Class MTM_ASST2_CNTTableAdapter : Inherits Common.TableAdapterBase(Of MTM_ASST2_CNTDataSet.MTM_ASST2_CNTDataTable) : End Class
End Namespace
Namespace MTM_ASST_TABDataSetTableAdapters
    ''' <summary>
    ''' MTM_ASST_TAB and MTM_INSPECT_TAB share the TAB_CD/TAB_NM layout but get separate adapters,
    ''' each bound to its own table type.
    ''' </summary>
    Public Class MTM_ASST_TABTableAdapter : Inherits Common.TableAdapterBase(Of MTM_ASST_TABDataSet.MTM_ASST_TABDataTable) : End Class
End Namespace
Namespace MTM_CAESAREAN_OPERATIONDataSetTableAdapters
    ''' <summary>
    ''' Its table declares CHK_CD, CHK_NM and FIXED_CD, so those three names are the columns this
    ''' adapter works with.
    ''' </summary>
    Public Class MTM_CAESAREAN_OPERATIONTableAdapter : Inherits Common.TableAdapterBase(Of MTM_CAESAREAN_OPERATIONDataSet.MTM_CAESAREAN_OPERATIONDataTable) : End Class
End Namespace
Namespace MTM_CARE_ASST_DIVDataSetTableAdapters
    Public Class MTM_CARE_ASST_DIVTableAdapter : Inherits Common.TableAdapterBase(Of MTM_CARE_ASST_DIVDataSet.MTM_CARE_ASST_DIVDataTable) : End Class
End Namespace
Namespace MTM_CARE_DIVDataSetTableAdapters
    Public Class MTM_CARE_DIVTableAdapter : Inherits Common.TableAdapterBase(Of MTM_CARE_DIVDataSet.MTM_CARE_DIVDataTable) : End Class
End Namespace
Namespace MTM_CB_CHK_ITMDataSetTableAdapters
    Public Class MTM_CB_CHK_ITMTableAdapter : Inherits Common.TableAdapterBase(Of MTM_CB_CHK_ITMDataSet.MTM_CB_CHK_ITMDataTable) : End Class
End Namespace
Namespace MTM_CB_DIV_CNTDataSetTableAdapters
    Public Class MTM_CB_DIV_CNTTableAdapter : Inherits Common.TableAdapterBase(Of MTM_CB_DIV_CNTDataSet.MTM_CB_DIV_CNTDataTable) : End Class
End Namespace
Namespace MTM_CB_DIV_ITMDataSetTableAdapters
    Public Class MTM_CB_DIV_ITMTableAdapter : Inherits Common.TableAdapterBase(Of MTM_CB_DIV_ITMDataSet.MTM_CB_DIV_ITMDataTable) : End Class
End Namespace
Namespace MTM_CB_SB_LCTDataSetTableAdapters
    ''' <summary>
    ''' Bound to MTM_CB_SB_LCTDataTable, whose four columns end with DSPORDER at length 0.
    ''' </summary>
    Public Class MTM_CB_SB_LCTTableAdapter : Inherits Common.TableAdapterBase(Of MTM_CB_SB_LCTDataSet.MTM_CB_SB_LCTDataTable) : End Class
End Namespace
Namespace MTM_CNR_EXTRACT_ITM_SETDataSetTableAdapters
    Public Class MTM_CNR_EXTRACT_ITM_SETTableAdapter : Inherits Common.TableAdapterBase(Of MTM_CNR_EXTRACT_ITM_SETDataSet.MTM_CNR_EXTRACT_ITM_SETDataTable) : End Class
End Namespace
Namespace MTM_CNR_REG_STATUSDataSetTableAdapters
    Public Class MTM_CNR_REG_STATUSTableAdapter : Inherits Common.TableAdapterBase(Of MTM_CNR_REG_STATUSDataSet.MTM_CNR_REG_STATUSDataTable) : End Class
End Namespace
Namespace MTM_DEATH_DIVDataSetTableAdapters
    Public Class MTM_DEATH_DIVTableAdapter : Inherits Common.TableAdapterBase(Of MTM_DEATH_DIVDataSet.MTM_DEATH_DIVDataTable) : End Class
End Namespace
Namespace MTM_DEATH_LCTDataSetTableAdapters
    Public Class MTM_DEATH_LCTTableAdapter : Inherits Common.TableAdapterBase(Of MTM_DEATH_LCTDataSet.MTM_DEATH_LCTDataTable) : End Class
End Namespace
Namespace MTM_DEPTDataSetTableAdapters
    Public Class MTM_DEPTTableAdapter : Inherits Common.TableAdapterBase(Of MTM_DEPTDataSet.MTM_DEPTDataTable) : End Class
End Namespace
Namespace MTM_DEPT_GRPDataSetTableAdapters
    Public Class MTM_DEPT_GRPTableAdapter : Inherits Common.TableAdapterBase(Of MTM_DEPT_GRPDataSet.MTM_DEPT_GRPDataTable) : End Class
End Namespace
Namespace MTM_DISEASEDataSetTableAdapters
    Public Class MTM_DISEASETableAdapter : Inherits Common.TableAdapterBase(Of MTM_DISEASEDataSet.MTM_DISEASEDataTable) : End Class
End Namespace
Namespace MTM_DISEASE_DIVDataSetTableAdapters
    ''' <summary>
    ''' MTM_DISEASE_DIVDataTable has the most columns of the tables in MasterDataSets.vb, five, so
    ''' this adapter's table is the widest of those.
    ''' </summary>
    Public Class MTM_DISEASE_DIVTableAdapter : Inherits Common.TableAdapterBase(Of MTM_DISEASE_DIVDataSet.MTM_DISEASE_DIVDataTable) : End Class
End Namespace
Namespace MTM_DISEASE_DIV_DSP_ITMDataSetTableAdapters
    ''' <summary>
    ''' This adapter, MTM_DISEASE_MDFR_DIV_DSP_ITM's and MTM_OPE_GRP_DSP_ITM's all wrap tables with
    ''' just ITEM_CD and ITEM_NM. Only the table name each passes to MasterTable differs.
    ''' </summary>
    Public Class MTM_DISEASE_DIV_DSP_ITMTableAdapter : Inherits Common.TableAdapterBase(Of MTM_DISEASE_DIV_DSP_ITMDataSet.MTM_DISEASE_DIV_DSP_ITMDataTable) : End Class
End Namespace
Namespace MTM_DISEASE_FORMDataSetTableAdapters
    Public Class MTM_DISEASE_FORMTableAdapter : Inherits Common.TableAdapterBase(Of MTM_DISEASE_FORMDataSet.MTM_DISEASE_FORMDataTable) : End Class
End Namespace
Namespace MTM_DISEASE_INDEX_WORDDataSetTableAdapters
    Public Class MTM_DISEASE_INDEX_WORDTableAdapter : Inherits Common.TableAdapterBase(Of MTM_DISEASE_INDEX_WORDDataSet.MTM_DISEASE_INDEX_WORDDataTable) : End Class
End Namespace
Namespace MTM_DISEASE_MDFRDataSetTableAdapters
    Public Class MTM_DISEASE_MDFRTableAdapter : Inherits Common.TableAdapterBase(Of MTM_DISEASE_MDFRDataSet.MTM_DISEASE_MDFRDataTable) : End Class
End Namespace
Namespace MTM_DISEASE_MDFR_DIV_DSP_ITMDataSetTableAdapters
    Public Class MTM_DISEASE_MDFR_DIV_DSP_ITMTableAdapter : Inherits Common.TableAdapterBase(Of MTM_DISEASE_MDFR_DIV_DSP_ITMDataSet.MTM_DISEASE_MDFR_DIV_DSP_ITMDataTable) : End Class
End Namespace
Namespace MTM_DISEASE_OUTCOMEDataSetTableAdapters
    Public Class MTM_DISEASE_OUTCOMETableAdapter : Inherits Common.TableAdapterBase(Of MTM_DISEASE_OUTCOMEDataSet.MTM_DISEASE_OUTCOMEDataTable) : End Class
End Namespace
Namespace MTM_DOCTOR_DIVDataSetTableAdapters
    Public Class MTM_DOCTOR_DIVTableAdapter : Inherits Common.TableAdapterBase(Of MTM_DOCTOR_DIVDataSet.MTM_DOCTOR_DIVDataTable) : End Class
End Namespace
Namespace MTM_DPC2006_ASSTDataSetTableAdapters
    ''' <summary>
    ''' Three adapters with nearly identical names follow; each is bound to its own DataSet type, so
    ''' picking the wrong namespace selects a different table.
    ''' </summary>
    Public Class MTM_DPC2006_ASSTTableAdapter : Inherits Common.TableAdapterBase(Of MTM_DPC2006_ASSTDataSet.MTM_DPC2006_ASSTDataTable) : End Class
End Namespace
Namespace MTM_DPC2008_ASSTDataSetTableAdapters
    Public Class MTM_DPC2008_ASSTTableAdapter : Inherits Common.TableAdapterBase(Of MTM_DPC2008_ASSTDataSet.MTM_DPC2008_ASSTDataTable) : End Class
End Namespace
Namespace MTM_DPC2010_ASSTDataSetTableAdapters
    Public Class MTM_DPC2010_ASSTTableAdapter : Inherits Common.TableAdapterBase(Of MTM_DPC2010_ASSTDataSet.MTM_DPC2010_ASSTDataTable) : End Class
End Namespace
Namespace MTM_EMERGENCY_IN_METHODDataSetTableAdapters
    Public Class MTM_EMERGENCY_IN_METHODTableAdapter : Inherits Common.TableAdapterBase(Of MTM_EMERGENCY_IN_METHODDataSet.MTM_EMERGENCY_IN_METHODDataTable) : End Class
End Namespace
Namespace MTM_EMERGENCY_OUT_METHODDataSetTableAdapters
    Public Class MTM_EMERGENCY_OUT_METHODTableAdapter : Inherits Common.TableAdapterBase(Of MTM_EMERGENCY_OUT_METHODDataSet.MTM_EMERGENCY_OUT_METHODDataTable) : End Class
End Namespace
Namespace MTM_EMERGENCY_SEVERE_DIVDataSetTableAdapters
    ''' <summary>
    ''' Its table's columns are SEVERE_DIV_CD, SEVERE_DIV_NM and DSPORDER, not names built from the
    ''' full table name.
    ''' </summary>
    Public Class MTM_EMERGENCY_SEVERE_DIVTableAdapter : Inherits Common.TableAdapterBase(Of MTM_EMERGENCY_SEVERE_DIVDataSet.MTM_EMERGENCY_SEVERE_DIVDataTable) : End Class
End Namespace
Namespace MTM_EXTRACT_ITMDataSetTableAdapters
    Public Class MTM_EXTRACT_ITMTableAdapter : Inherits Common.TableAdapterBase(Of MTM_EXTRACT_ITMDataSet.MTM_EXTRACT_ITMDataTable) : End Class
End Namespace
Namespace MTM_HSP_AIMDataSetTableAdapters
    Public Class MTM_HSP_AIMTableAdapter : Inherits Common.TableAdapterBase(Of MTM_HSP_AIMDataSet.MTM_HSP_AIMDataTable) : End Class
End Namespace
Namespace MTM_HSP_CNLDataSetTableAdapters
    Public Class MTM_HSP_CNLTableAdapter : Inherits Common.TableAdapterBase(Of MTM_HSP_CNLDataSet.MTM_HSP_CNLDataTable) : End Class
End Namespace
Namespace MTM_HSP_FORMDataSetTableAdapters
    Public Class MTM_HSP_FORMTableAdapter : Inherits Common.TableAdapterBase(Of MTM_HSP_FORMDataSet.MTM_HSP_FORMDataTable) : End Class
End Namespace
Namespace MTM_HSP_ITMDataSetTableAdapters
    Public Class MTM_HSP_ITMTableAdapter : Inherits Common.TableAdapterBase(Of MTM_HSP_ITMDataSet.MTM_HSP_ITMDataTable) : End Class
End Namespace
Namespace MTM_HSP_ITM_CNTDataSetTableAdapters
    Public Class MTM_HSP_ITM_CNTTableAdapter : Inherits Common.TableAdapterBase(Of MTM_HSP_ITM_CNTDataSet.MTM_HSP_ITM_CNTDataTable) : End Class
End Namespace
Namespace MTM_IMP_DISEASEDataSetTableAdapters
    Public Class MTM_IMP_DISEASETableAdapter : Inherits Common.TableAdapterBase(Of MTM_IMP_DISEASEDataSet.MTM_IMP_DISEASEDataTable) : End Class
End Namespace
Namespace MTM_INFECTIONDataSetTableAdapters
    Public Class MTM_INFECTIONTableAdapter : Inherits Common.TableAdapterBase(Of MTM_INFECTIONDataSet.MTM_INFECTIONDataTable) : End Class
End Namespace
Namespace MTM_INFECTION_FLGDataSetTableAdapters
    ''' <summary>
    ''' Bound to MTM_INFECTION_FLGDataTable, a two-column table of INFECTION_FLG_CD and
    ''' INFECTION_FLG_NM.
    ''' </summary>
    Public Class MTM_INFECTION_FLGTableAdapter : Inherits Common.TableAdapterBase(Of MTM_INFECTION_FLGDataSet.MTM_INFECTION_FLGDataTable) : End Class
End Namespace
Namespace MTM_INSPECTDataSetTableAdapters
    Public Class MTM_INSPECTTableAdapter : Inherits Common.TableAdapterBase(Of MTM_INSPECTDataSet.MTM_INSPECTDataTable) : End Class
End Namespace
Namespace MTM_INSPECT_TABDataSetTableAdapters
    ''' <summary>
    ''' Same two-column shape as MTM_ASST_TAB's adapter, but a different table.
    ''' </summary>
    Public Class MTM_INSPECT_TABTableAdapter : Inherits Common.TableAdapterBase(Of MTM_INSPECT_TABDataSet.MTM_INSPECT_TABDataTable) : End Class
End Namespace
Namespace MTM_INSURANCEDataSetTableAdapters
    Public Class MTM_INSURANCETableAdapter : Inherits Common.TableAdapterBase(Of MTM_INSURANCEDataSet.MTM_INSURANCEDataTable) : End Class
End Namespace
Namespace MTM_JOBDataSetTableAdapters
    Public Class MTM_JOBTableAdapter : Inherits Common.TableAdapterBase(Of MTM_JOBDataSet.MTM_JOBDataTable) : End Class
End Namespace
Namespace MTM_LENDAIMDataSetTableAdapters
    Public Class MTM_LENDAIMTableAdapter : Inherits Common.TableAdapterBase(Of MTM_LENDAIMDataSet.MTM_LENDAIMDataTable) : End Class
End Namespace
Namespace MTM_LENDITEM_ARG_STATUSDataSetTableAdapters
    Public Class MTM_LENDITEM_ARG_STATUSTableAdapter : Inherits Common.TableAdapterBase(Of MTM_LENDITEM_ARG_STATUSDataSet.MTM_LENDITEM_ARG_STATUSDataTable) : End Class
End Namespace
Namespace MTM_LENDITEM_KEEPLCTDataSetTableAdapters
    Public Class MTM_LENDITEM_KEEPLCTTableAdapter : Inherits Common.TableAdapterBase(Of MTM_LENDITEM_KEEPLCTDataSet.MTM_LENDITEM_KEEPLCTDataTable) : End Class
End Namespace
Namespace MTM_LENDITEM_LCTDataSetTableAdapters
    Public Class MTM_LENDITEM_LCTTableAdapter : Inherits Common.TableAdapterBase(Of MTM_LENDITEM_LCTDataSet.MTM_LENDITEM_LCTDataTable) : End Class
End Namespace
Namespace MTM_LENDITEM_MNGSTATUSDataSetTableAdapters
    Public Class MTM_LENDITEM_MNGSTATUSTableAdapter : Inherits Common.TableAdapterBase(Of MTM_LENDITEM_MNGSTATUSDataSet.MTM_LENDITEM_MNGSTATUSDataTable) : End Class
End Namespace
Namespace MTM_LIVE_TOGETHER_STATEDataSetTableAdapters
    Public Class MTM_LIVE_TOGETHER_STATETableAdapter : Inherits Common.TableAdapterBase(Of MTM_LIVE_TOGETHER_STATEDataSet.MTM_LIVE_TOGETHER_STATEDataTable) : End Class
End Namespace
Namespace MTM_MED_AGENCYDataSetTableAdapters
    Public Class MTM_MED_AGENCYTableAdapter : Inherits Common.TableAdapterBase(Of MTM_MED_AGENCYDataSet.MTM_MED_AGENCYDataTable) : End Class
End Namespace
Namespace MTM_MED_AGENCY_GRPDataSetTableAdapters
    Public Class MTM_MED_AGENCY_GRPTableAdapter : Inherits Common.TableAdapterBase(Of MTM_MED_AGENCY_GRPDataSet.MTM_MED_AGENCY_GRPDataTable) : End Class
End Namespace
Namespace MTM_MED_COST_ITMDataSetTableAdapters
    ''' <summary>
    ''' MTM_MED_COST_ITMDataTable declares short lengths, 2 for the code and 10 for the name, and
    ''' this adapter uses that table as it is.
    ''' </summary>
    Public Class MTM_MED_COST_ITMTableAdapter : Inherits Common.TableAdapterBase(Of MTM_MED_COST_ITMDataSet.MTM_MED_COST_ITMDataTable) : End Class
End Namespace
Namespace MTM_OPE_ASST_DIVDataSetTableAdapters
    Public Class MTM_OPE_ASST_DIVTableAdapter : Inherits Common.TableAdapterBase(Of MTM_OPE_ASST_DIVDataSet.MTM_OPE_ASST_DIVDataTable) : End Class
End Namespace
Namespace MTM_OPE_ASST_DIV2DataSetTableAdapters
    Public Class MTM_OPE_ASST_DIV2TableAdapter : Inherits Common.TableAdapterBase(Of MTM_OPE_ASST_DIV2DataSet.MTM_OPE_ASST_DIV2DataTable) : End Class
End Namespace
Namespace MTM_OPE_CNTDataSetTableAdapters
    ''' <summary>
    ''' Its table pairs OPE_COUNT_CD with OPE_COUNT, the second column without an _NM suffix.
    ''' </summary>
    Public Class MTM_OPE_CNTTableAdapter : Inherits Common.TableAdapterBase(Of MTM_OPE_CNTDataSet.MTM_OPE_CNTDataTable) : End Class
End Namespace
Namespace MTM_OPE_DIVDataSetTableAdapters
    Public Class MTM_OPE_DIVTableAdapter : Inherits Common.TableAdapterBase(Of MTM_OPE_DIVDataSet.MTM_OPE_DIVDataTable) : End Class
End Namespace
Namespace MTM_OPE_DOCTOR_DIVDataSetTableAdapters
    Public Class MTM_OPE_DOCTOR_DIVTableAdapter : Inherits Common.TableAdapterBase(Of MTM_OPE_DOCTOR_DIVDataSet.MTM_OPE_DOCTOR_DIVDataTable) : End Class
End Namespace
Namespace MTM_OPE_GRP_DSP_ITMDataSetTableAdapters
    Public Class MTM_OPE_GRP_DSP_ITMTableAdapter : Inherits Common.TableAdapterBase(Of MTM_OPE_GRP_DSP_ITMDataSet.MTM_OPE_GRP_DSP_ITMDataTable) : End Class
End Namespace
Namespace MTM_OPE_NMDataSetTableAdapters
    Public Class MTM_OPE_NMTableAdapter : Inherits Common.TableAdapterBase(Of MTM_OPE_NMDataSet.MTM_OPE_NMDataTable) : End Class
End Namespace
Namespace MTM_OPE_PART_CNTDataSetTableAdapters
    ''' <summary>
    ''' Bound to MTM_OPE_PART_CNTDataTable, whose columns are OPE_PART_CD and OPE_PART.
    ''' </summary>
    Public Class MTM_OPE_PART_CNTTableAdapter : Inherits Common.TableAdapterBase(Of MTM_OPE_PART_CNTDataSet.MTM_OPE_PART_CNTDataTable) : End Class
End Namespace
Namespace MTM_OPE_PLAN_EMERGENCYDataSetTableAdapters
    ''' <summary>
    ''' MTM_OPE_PLAN_EMERGENCY and MTM_PLAN_EMERGENCY have identical column lists. Only the table
    ''' name inside each DataTable, and therefore the adapter chosen here, decides which table is
    ''' used.
    ''' </summary>
    Public Class MTM_OPE_PLAN_EMERGENCYTableAdapter : Inherits Common.TableAdapterBase(Of MTM_OPE_PLAN_EMERGENCYDataSet.MTM_OPE_PLAN_EMERGENCYDataTable) : End Class
End Namespace
Namespace MTM_OTHER_DEPTDataSetTableAdapters
    Public Class MTM_OTHER_DEPTTableAdapter : Inherits Common.TableAdapterBase(Of MTM_OTHER_DEPTDataSet.MTM_OTHER_DEPTDataTable) : End Class
End Namespace
Namespace MTM_OUT_HSP_CNLDataSetTableAdapters
    Public Class MTM_OUT_HSP_CNLTableAdapter : Inherits Common.TableAdapterBase(Of MTM_OUT_HSP_CNLDataSet.MTM_OUT_HSP_CNLDataTable) : End Class
End Namespace
Namespace MTM_OUT_HSP_OUTCOMEDataSetTableAdapters
    Public Class MTM_OUT_HSP_OUTCOMETableAdapter : Inherits Common.TableAdapterBase(Of MTM_OUT_HSP_OUTCOMEDataSet.MTM_OUT_HSP_OUTCOMEDataTable) : End Class
End Namespace
Namespace MTM_PATHDataSetTableAdapters
    Public Class MTM_PATHTableAdapter : Inherits Common.TableAdapterBase(Of MTM_PATHDataSet.MTM_PATHDataTable) : End Class
End Namespace
Namespace MTM_PATH_GRPDataSetTableAdapters
    Public Class MTM_PATH_GRPTableAdapter : Inherits Common.TableAdapterBase(Of MTM_PATH_GRPDataSet.MTM_PATH_GRPDataTable) : End Class
End Namespace
Namespace MTM_PLAN_EMERGENCYDataSetTableAdapters
    Public Class MTM_PLAN_EMERGENCYTableAdapter : Inherits Common.TableAdapterBase(Of MTM_PLAN_EMERGENCYDataSet.MTM_PLAN_EMERGENCYDataTable) : End Class
End Namespace
Namespace MTM_REG_STATUSDataSetTableAdapters
    Public Class MTM_REG_STATUSTableAdapter : Inherits Common.TableAdapterBase(Of MTM_REG_STATUSDataSet.MTM_REG_STATUSDataTable) : End Class
End Namespace
Namespace MTM_RELATIONDataSetTableAdapters
    ''' <summary>
    ''' Its table has RELATION_CD, RELATION_NM, RELATION_RNM and DSPORDER, with the smallest lengths
    ''' of the four-column tables.
    ''' </summary>
    Public Class MTM_RELATIONTableAdapter : Inherits Common.TableAdapterBase(Of MTM_RELATIONDataSet.MTM_RELATIONDataTable) : End Class
End Namespace
Namespace MTM_STATISTICS_AXIS_DIVDataSetTableAdapters
    Public Class MTM_STATISTICS_AXIS_DIVTableAdapter : Inherits Common.TableAdapterBase(Of MTM_STATISTICS_AXIS_DIVDataSet.MTM_STATISTICS_AXIS_DIVDataTable) : End Class
End Namespace
Namespace MTM_STATISTICS_AXIS_DIV_NMDataSetTableAdapters
    Public Class MTM_STATISTICS_AXIS_DIV_NMTableAdapter : Inherits Common.TableAdapterBase(Of MTM_STATISTICS_AXIS_DIV_NMDataSet.MTM_STATISTICS_AXIS_DIV_NMDataTable) : End Class
End Namespace
Namespace MTM_TEST_ASST_DIVDataSetTableAdapters
    ''' <summary>
    ''' Bound to MTM_TEST_ASST_DIVDataTable, which has the same column lengths as MTM_CB_SB_LCT.
    ''' </summary>
    Public Class MTM_TEST_ASST_DIVTableAdapter : Inherits Common.TableAdapterBase(Of MTM_TEST_ASST_DIVDataSet.MTM_TEST_ASST_DIVDataTable) : End Class
End Namespace
Namespace MTM_TEST_DIVDataSetTableAdapters
    Public Class MTM_TEST_DIVTableAdapter : Inherits Common.TableAdapterBase(Of MTM_TEST_DIVDataSet.MTM_TEST_DIVDataTable) : End Class
End Namespace
Namespace MTM_VARIANCE_CHKDataSetTableAdapters
    Public Class MTM_VARIANCE_CHKTableAdapter : Inherits Common.TableAdapterBase(Of MTM_VARIANCE_CHKDataSet.MTM_VARIANCE_CHKDataTable) : End Class
End Namespace
Namespace MTM_VARIANCE_REASONDataSetTableAdapters
    Public Class MTM_VARIANCE_REASONTableAdapter : Inherits Common.TableAdapterBase(Of MTM_VARIANCE_REASONDataSet.MTM_VARIANCE_REASONDataTable) : End Class
End Namespace
Namespace MTM_VARIANCE_REASON_LGRPDataSetTableAdapters
    Public Class MTM_VARIANCE_REASON_LGRPTableAdapter : Inherits Common.TableAdapterBase(Of MTM_VARIANCE_REASON_LGRPDataSet.MTM_VARIANCE_REASON_LGRPDataTable) : End Class
End Namespace
Namespace MTM_VARIANCE_REASON_MGRPDataSetTableAdapters
    Public Class MTM_VARIANCE_REASON_MGRPTableAdapter : Inherits Common.TableAdapterBase(Of MTM_VARIANCE_REASON_MGRPDataSet.MTM_VARIANCE_REASON_MGRPDataTable) : End Class
End Namespace
Namespace MTM_VARIANCE_TYPEDataSetTableAdapters
    ''' <summary>
    ''' The last MTM_ adapter backed by a DataSet in MasterDataSets.vb. Its table declares
    ''' VARIANCE_TYPE_CD, VARIANCE_TYPE_NM and DSPORDER.
    ''' </summary>
    Public Class MTM_VARIANCE_TYPETableAdapter : Inherits Common.TableAdapterBase(Of MTM_VARIANCE_TYPEDataSet.MTM_VARIANCE_TYPEDataTable) : End Class
End Namespace
Namespace MTM_WARDDataSetTableAdapters
    Public Class MTM_WARDTableAdapter : Inherits Common.TableAdapterBase(Of MTM_WARDDataSet.MTM_WARDDataTable) : End Class
End Namespace
Namespace MTM_WARD_GRPDataSetTableAdapters
    Public Class MTM_WARD_GRPTableAdapter : Inherits Common.TableAdapterBase(Of MTM_WARD_GRPDataSet.MTM_WARD_GRPDataTable) : End Class
End Namespace
Namespace XTM_ENVDataSetTableAdapters
    ''' <summary>
    ''' This is the only adapter here that declares its own constructor; every other adapter uses
    ''' the parameterless base constructor VB supplies.
    ''' </summary>
    Public Class XTM_ENVTableAdapter : Inherits Common.TableAdapterBase(Of XTM_ENVDataSet.XTM_ENVDataTable)
        ' XTM_ENV.convertDataRow fills these of the existing row.
        Public Sub New()
            ' The names are plain strings, so renaming a column in XTM_ENVDataTable is not caught
            ' at compile time and has to be repeated here. The list holds SET_VAL, then
            ' LASTUPDUSER_CD and LASTUPD_DT.
            MyBase.New({"SET_VAL", "LASTUPDUSER_CD", "LASTUPD_DT"})
        End Sub
    End Class
End Namespace
Namespace XTM_HSPNAMEDataSetTableAdapters
    ''' <summary>
    ''' From here on the adapters return to empty bodies with the parameterless base constructor.
    ''' </summary>
    Public Class XTM_HSPNAMETableAdapter : Inherits Common.TableAdapterBase(Of XTM_HSPNAMEDataSet.XTM_HSPNAMEDataTable) : End Class
End Namespace
Namespace XTM_STAFFDataSetTableAdapters
    Public Class XTM_STAFFTableAdapter : Inherits Common.TableAdapterBase(Of XTM_STAFFDataSet.XTM_STAFFDataTable) : End Class
End Namespace
Namespace XTM_STAFFDIVDataSetTableAdapters
    Public Class XTM_STAFFDIVTableAdapter : Inherits Common.TableAdapterBase(Of XTM_STAFFDIVDataSet.XTM_STAFFDIVDataTable) : End Class
End Namespace
Namespace XTM_STAFFOPKDataSetTableAdapters
    Public Class XTM_STAFFOPKTableAdapter : Inherits Common.TableAdapterBase(Of XTM_STAFFOPKDataSet.XTM_STAFFOPKDataTable) : End Class
End Namespace
Namespace XTM_USERDataSetTableAdapters
    ''' <summary>
    ''' Like the other XTM_ adapters except XTM_ENV's, it adds nothing to TableAdapterBase beyond
    ''' the table type.
    ''' </summary>
    Public Class XTM_USERTableAdapter : Inherits Common.TableAdapterBase(Of XTM_USERDataSet.XTM_USERDataTable) : End Class
End Namespace
