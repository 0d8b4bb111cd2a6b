''' <summary>
''' Holds one birth-record row for an import log as plain strings: mother and delivery header
''' fields, three identical per-child blocks, four spare fields and a stature value per child. The
''' constructor and clear() put every field into a known empty-string state, and Dispose drops them
''' all to Nothing before handing off to the base class. The class only stores values; it parses,
''' validates and converts none of them. Because it is NotInheritable, the overrides here are the
''' final ones, so the clear() call from the constructor always runs this version and, through it,
''' the base one.
''' </summary>
Public NotInheritable Class clsRALMEVO_MTT_IMP_LOG_CB
    Inherits clsRALMEVO_IMP_LOG


    ''' <summary>
    ''' Header fields come first, 20 in all, and apply to the delivery as a whole. Dates, counts and
    ''' volumes are kept as raw text, so any format or range checks must happen wherever they are
    ''' filled or read.
    ''' </summary>
    Public Property DATA_TYPE As String
    Public Property PATIENT_NO As String
    Public Property DEPT_CD As String
    Public Property HSP_DT As String
    Public Property CB_DT As String
    Public Property GESTATIONAL_WEEK_COUNT As String
    Public Property GESTATIONAL_DAY_COUNT As String
    Public Property CHD_COUNT As String
    Public Property CB_DIV1 As String
    Public Property CB_DIV2 As String
    Public Property CB_DIV3 As String
    Public Property CB_DIV4 As String
    Public Property PREMATURE_BIRTH As String
    Public Property MISCARRIAGE As String
    Public Property CB_CHK1 As String
    Public Property CB_CHK2 As String
    Public Property CB_CHK3 As String
    Public Property BLEEDING_VOLUME As String
    Public Property CAESAREAN_OPE_CD As String
    Public Property REMARKS As String
    ''' <summary>
    ''' First child block: 33 properties prefixed CHD1_, running through CHD1_COMMENT. The CHD2_ and
    ''' CHD3_ blocks repeat the same suffixes in the same order, so a new per-child field normally
    ''' has to be added three times.
    ''' </summary>
    Public Property CHD1_GENDER_CD As String
    Public Property CHD1_CB_DT As String
    Public Property CHD1_CB_TIME As String
    Public Property CHD1_BLOODTYPE_CD As String
    Public Property CHD1_RH_CD As String
    Public Property CHD1_NEWBORN_NO As String
    Public Property CHD1_PATIENT_NO As String
    Public Property CHD1_NEWBORN_WEIGHT As String
    Public Property CHD1_APGARSCORE_1MIN As String
    Public Property CHD1_APGARSCORE_5MIN As String
    Public Property CHD1_IMMATURE As String
    Public Property CHD1_DEFORMITY As String
    Public Property CHD1_SB As String
    Public Property CHD1_CB_DIV3 As String
    Public Property CHD1_CB_DIV4 As String
    Public Property CHD1_CB_DIV5 As String
    Public Property CHD1_CB_DIV6 As String
    Public Property CHD1_CHK1 As String
    Public Property CHD1_CHK2 As String
    Public Property CHD1_CHK3 As String
    Public Property CHD1_CHK4 As String
    Public Property CHD1_CHK5 As String
    Public Property CHD1_REMARKS As String
    Public Property CHD1_SB_NO As String
    Public Property CHD1_SB_DT As String
    Public Property CHD1_SB_TIME As String
    Public Property CHD1_SB_WEEK_COUNT As String
    Public Property CHD1_SB_LCT_CD As String
    Public Property CHD1_AUTOPSY_CHK As String
    Public Property CHD1_AUTOPSY_NO As String
    Public Property CHD1_INDUCED_ABORTION_CHK As String
    Public Property CHD1_MOTHER_CMPC_CHK As String
    Public Property CHD1_COMMENT As String
    ''' <summary>
    ''' Second child slot, the same 33 suffixes as CHD1_. Nothing in this class links CHD_COUNT to
    ''' which slots hold data, so an unused slot just stays empty.
    ''' </summary>
    Public Property CHD2_GENDER_CD As String
    Public Property CHD2_CB_DT As String
    Public Property CHD2_CB_TIME As String
    Public Property CHD2_BLOODTYPE_CD As String
    Public Property CHD2_RH_CD As String
    Public Property CHD2_NEWBORN_NO As String
    Public Property CHD2_PATIENT_NO As String
    Public Property CHD2_NEWBORN_WEIGHT As String
    Public Property CHD2_APGARSCORE_1MIN As String
    Public Property CHD2_APGARSCORE_5MIN As String
    Public Property CHD2_IMMATURE As String
    Public Property CHD2_DEFORMITY As String
    Public Property CHD2_SB As String
    Public Property CHD2_CB_DIV3 As String
    Public Property CHD2_CB_DIV4 As String
    Public Property CHD2_CB_DIV5 As String
    Public Property CHD2_CB_DIV6 As String
    Public Property CHD2_CHK1 As String
    Public Property CHD2_CHK2 As String
    Public Property CHD2_CHK3 As String
    Public Property CHD2_CHK4 As String
    Public Property CHD2_CHK5 As String
    Public Property CHD2_REMARKS As String
    Public Property CHD2_SB_NO As String
    Public Property CHD2_SB_DT As String
    Public Property CHD2_SB_TIME As String
    Public Property CHD2_SB_WEEK_COUNT As String
    Public Property CHD2_SB_LCT_CD As String
    Public Property CHD2_AUTOPSY_CHK As String
    Public Property CHD2_AUTOPSY_NO As String
    Public Property CHD2_INDUCED_ABORTION_CHK As String
    Public Property CHD2_MOTHER_CMPC_CHK As String
    Public Property CHD2_COMMENT As String
    ''' <summary>
    ''' Third and last child slot. The class has no storage for a fourth child; extra children would
    ''' need a new block here and matching lines in clear() and Dispose.
    ''' </summary>
    Public Property CHD3_GENDER_CD As String
    Public Property CHD3_CB_DT As String
    Public Property CHD3_CB_TIME As String
    Public Property CHD3_BLOODTYPE_CD As String
    Public Property CHD3_RH_CD As String
    Public Property CHD3_NEWBORN_NO As String
    Public Property CHD3_PATIENT_NO As String
    Public Property CHD3_NEWBORN_WEIGHT As String
    Public Property CHD3_APGARSCORE_1MIN As String
    Public Property CHD3_APGARSCORE_5MIN As String
    Public Property CHD3_IMMATURE As String
    Public Property CHD3_DEFORMITY As String
    Public Property CHD3_SB As String
    Public Property CHD3_CB_DIV3 As String
    Public Property CHD3_CB_DIV4 As String
    Public Property CHD3_CB_DIV5 As String
    Public Property CHD3_CB_DIV6 As String
    Public Property CHD3_CHK1 As String
    Public Property CHD3_CHK2 As String
    Public Property CHD3_CHK3 As String
    Public Property CHD3_CHK4 As String
    Public Property CHD3_CHK5 As String
    Public Property CHD3_REMARKS As String
    Public Property CHD3_SB_NO As String
    Public Property CHD3_SB_DT As String
    Public Property CHD3_SB_TIME As String
    Public Property CHD3_SB_WEEK_COUNT As String
    Public Property CHD3_SB_LCT_CD As String
    Public Property CHD3_AUTOPSY_CHK As String
    Public Property CHD3_AUTOPSY_NO As String
    Public Property CHD3_INDUCED_ABORTION_CHK As String
    Public Property CHD3_MOTHER_CMPC_CHK As String
    Public Property CHD3_COMMENT As String
    ''' <summary>
    ''' Four spare text fields are cleared and released like the others but otherwise unused in this
    ''' class.
    ''' </summary>
    Public Property SPARE01 As String
    Public Property SPARE02 As String
    Public Property SPARE03 As String
    Public Property SPARE04 As String


    '++++++++++++++++++++++++++++++++++++++++++++++++++
    ' ------------ 桁数調整が必要な項目 ---------------
    ' 分娩情報：児分娩順位
    ' 新生児情報：身長
    ' 新生児情報(1人目)：各項目
    ' 新生児情報(2人目)：各項目
    ' 新生児情報(3人目)：各項目
    '++++++++++++++++++++++++++++++++++++++++++++++++++
    Public Property CHD1_NEWBORN_STATURE As String
    ''' <summary>
    ''' The stature values sit apart from their child blocks, after the spare fields, and clear()
    ''' and Dispose handle them last. A caller that sets or reads a child's data must address these
    ''' three properties separately.
    ''' </summary>
    Public Property CHD2_NEWBORN_STATURE As String
    Public Property CHD3_NEWBORN_STATURE As String




    ''' <summary>
    ''' Leaves a new instance with every property equal to String.Empty rather than Nothing. That
    ''' lets callers concatenate or compare fields right away without null checks.
    ''' </summary>
    Public Sub New()
        ' This is a virtual call from a constructor, but the class cannot be subclassed, so it
        ' always reaches the override below.
        Me.clear()

    End Sub

    ''' <summary>
    ''' Resets all 126 properties declared here to String.Empty, so one instance can be reused for
    ''' the next row. There is no reflection or loop: every property is assigned by name, so a
    ''' property added above but missing here would keep its old value between rows.
    ''' </summary>
    Public Overrides Sub clear()

        ' The base fields are reset first, then this class's own fields. After return the whole
        ' object, base part included, is in the same state as a freshly constructed one.
        MyBase.clear()

        ' Header block, in declaration order. Keeping this order the same as the declarations
        ' makes it easy to check that each property has its reset line.
        DATA_TYPE = String.Empty
        PATIENT_NO = String.Empty
        DEPT_CD = String.Empty
        HSP_DT = String.Empty
        CB_DT = String.Empty
        GESTATIONAL_WEEK_COUNT = String.Empty
        GESTATIONAL_DAY_COUNT = String.Empty
        CHD_COUNT = String.Empty
        CB_DIV1 = String.Empty
        CB_DIV2 = String.Empty
        CB_DIV3 = String.Empty
        CB_DIV4 = String.Empty
        PREMATURE_BIRTH = String.Empty
        MISCARRIAGE = String.Empty
        CB_CHK1 = String.Empty
        CB_CHK2 = String.Empty
        CB_CHK3 = String.Empty
        BLEEDING_VOLUME = String.Empty
        CAESAREAN_OPE_CD = String.Empty
        REMARKS = String.Empty
        ' Child slot 1. The CHD2_ and CHD3_ groups below follow the same sequence of suffixes, so
        ' a mistake in one group shows up when it is compared with the others.
        CHD1_GENDER_CD = String.Empty
        CHD1_CB_DT = String.Empty
        CHD1_CB_TIME = String.Empty
        CHD1_BLOODTYPE_CD = String.Empty
        CHD1_RH_CD = String.Empty
        CHD1_NEWBORN_NO = String.Empty
        CHD1_PATIENT_NO = String.Empty
        CHD1_NEWBORN_WEIGHT = String.Empty
        CHD1_APGARSCORE_1MIN = String.Empty
        CHD1_APGARSCORE_5MIN = String.Empty
        CHD1_IMMATURE = String.Empty
        CHD1_DEFORMITY = String.Empty
        CHD1_SB = String.Empty
        CHD1_CB_DIV3 = String.Empty
        CHD1_CB_DIV4 = String.Empty
        CHD1_CB_DIV5 = String.Empty
        CHD1_CB_DIV6 = String.Empty
        CHD1_CHK1 = String.Empty
        CHD1_CHK2 = String.Empty
        CHD1_CHK3 = String.Empty
        CHD1_CHK4 = String.Empty
        CHD1_CHK5 = String.Empty
        CHD1_REMARKS = String.Empty
        CHD1_SB_NO = String.Empty
        CHD1_SB_DT = String.Empty
        CHD1_SB_TIME = String.Empty
        CHD1_SB_WEEK_COUNT = String.Empty
        CHD1_SB_LCT_CD = String.Empty
        CHD1_AUTOPSY_CHK = String.Empty
        CHD1_AUTOPSY_NO = String.Empty
        CHD1_INDUCED_ABORTION_CHK = String.Empty
        CHD1_MOTHER_CMPC_CHK = String.Empty
        CHD1_COMMENT = String.Empty
        CHD2_GENDER_CD = String.Empty
        CHD2_CB_DT = String.Empty
        CHD2_CB_TIME = String.Empty
        CHD2_BLOODTYPE_CD = String.Empty
        CHD2_RH_CD = String.Empty
        CHD2_NEWBORN_NO = String.Empty
        CHD2_PATIENT_NO = String.Empty
        CHD2_NEWBORN_WEIGHT = String.Empty
        CHD2_APGARSCORE_1MIN = String.Empty
        CHD2_APGARSCORE_5MIN = String.Empty
        CHD2_IMMATURE = String.Empty
        CHD2_DEFORMITY = String.Empty
        CHD2_SB = String.Empty
        CHD2_CB_DIV3 = String.Empty
        CHD2_CB_DIV4 = String.Empty
        CHD2_CB_DIV5 = String.Empty
        CHD2_CB_DIV6 = String.Empty
        CHD2_CHK1 = String.Empty
        CHD2_CHK2 = String.Empty
        CHD2_CHK3 = String.Empty
        CHD2_CHK4 = String.Empty
        CHD2_CHK5 = String.Empty
        CHD2_REMARKS = String.Empty
        CHD2_SB_NO = String.Empty
        CHD2_SB_DT = String.Empty
        CHD2_SB_TIME = String.Empty
        CHD2_SB_WEEK_COUNT = String.Empty
        CHD2_SB_LCT_CD = String.Empty
        CHD2_AUTOPSY_CHK = String.Empty
        CHD2_AUTOPSY_NO = String.Empty
        CHD2_INDUCED_ABORTION_CHK = String.Empty
        CHD2_MOTHER_CMPC_CHK = String.Empty
        CHD2_COMMENT = String.Empty
        CHD3_GENDER_CD = String.Empty
        CHD3_CB_DT = String.Empty
        CHD3_CB_TIME = String.Empty
        CHD3_BLOODTYPE_CD = String.Empty
        CHD3_RH_CD = String.Empty
        CHD3_NEWBORN_NO = String.Empty
        CHD3_PATIENT_NO = String.Empty
        CHD3_NEWBORN_WEIGHT = String.Empty
        CHD3_APGARSCORE_1MIN = String.Empty
        CHD3_APGARSCORE_5MIN = String.Empty
        CHD3_IMMATURE = String.Empty
        CHD3_DEFORMITY = String.Empty
        CHD3_SB = String.Empty
        CHD3_CB_DIV3 = String.Empty
        CHD3_CB_DIV4 = String.Empty
        CHD3_CB_DIV5 = String.Empty
        CHD3_CB_DIV6 = String.Empty
        CHD3_CHK1 = String.Empty
        CHD3_CHK2 = String.Empty
        CHD3_CHK3 = String.Empty
        CHD3_CHK4 = String.Empty
        CHD3_CHK5 = String.Empty
        CHD3_REMARKS = String.Empty
        CHD3_SB_NO = String.Empty
        CHD3_SB_DT = String.Empty
        CHD3_SB_TIME = String.Empty
        CHD3_SB_WEEK_COUNT = String.Empty
        CHD3_SB_LCT_CD = String.Empty
        CHD3_AUTOPSY_CHK = String.Empty
        CHD3_AUTOPSY_NO = String.Empty
        CHD3_INDUCED_ABORTION_CHK = String.Empty
        CHD3_MOTHER_CMPC_CHK = String.Empty
        CHD3_COMMENT = String.Empty
        ' Spare fields are cleared like data fields, so a reused instance never carries spare
        ' content from an earlier row.
        SPARE01 = String.Empty
        SPARE02 = String.Empty
        SPARE03 = String.Empty
        SPARE04 = String.Empty
        ' The per-child stature values are reset last, matching their position after the spare
        ' fields in the declarations.
        CHD1_NEWBORN_STATURE = String.Empty
        CHD2_NEWBORN_STATURE = String.Empty
        CHD3_NEWBORN_STATURE = String.Empty
    End Sub

    '****************************************************************************************
    ' メモリの解放
    '****************************************************************************************
    Protected Overrides Sub Dispose(disposing As Boolean)
        ' The flag is inherited and only read in this method. When it is already set, the property
        ' cleanup is skipped, but the base Dispose below is still called.
        If Not Me.disposedValue Then
            ' Properties are released only on an explicit Dispose. When disposing is False, this
            ' class leaves its strings alone and goes straight to the base call.
            If disposing Then

                ' Sets each property to Nothing rather than String.Empty, unlike clear(). After
                ' disposal a read returns Nothing, so code that touches a disposed instance must
                ' expect nulls. The list names every property one by one, so it needs the same
                ' upkeep as clear().
                DATA_TYPE = Nothing
                PATIENT_NO = Nothing
                DEPT_CD = Nothing
                HSP_DT = Nothing
                CB_DT = Nothing
                GESTATIONAL_WEEK_COUNT = Nothing
                GESTATIONAL_DAY_COUNT = Nothing
                CHD_COUNT = Nothing
                CB_DIV1 = Nothing
                CB_DIV2 = Nothing
                CB_DIV3 = Nothing
                CB_DIV4 = Nothing
                PREMATURE_BIRTH = Nothing
                MISCARRIAGE = Nothing
                CB_CHK1 = Nothing
                CB_CHK2 = Nothing
                CB_CHK3 = Nothing
                BLEEDING_VOLUME = Nothing
                CAESAREAN_OPE_CD = Nothing
                REMARKS = Nothing
                CHD1_GENDER_CD = Nothing
                CHD1_CB_DT = Nothing
                CHD1_CB_TIME = Nothing
                CHD1_BLOODTYPE_CD = Nothing
                CHD1_RH_CD = Nothing
                CHD1_NEWBORN_NO = Nothing
                CHD1_PATIENT_NO = Nothing
                CHD1_NEWBORN_WEIGHT = Nothing
                CHD1_APGARSCORE_1MIN = Nothing
                CHD1_APGARSCORE_5MIN = Nothing
                CHD1_IMMATURE = Nothing
                CHD1_DEFORMITY = Nothing
                CHD1_SB = Nothing
                CHD1_CB_DIV3 = Nothing
                CHD1_CB_DIV4 = Nothing
                CHD1_CB_DIV5 = Nothing
                CHD1_CB_DIV6 = Nothing
                CHD1_CHK1 = Nothing
                CHD1_CHK2 = Nothing
                CHD1_CHK3 = Nothing
                CHD1_CHK4 = Nothing
                CHD1_CHK5 = Nothing
                CHD1_REMARKS = Nothing
                CHD1_SB_NO = Nothing
                CHD1_SB_DT = Nothing
                CHD1_SB_TIME = Nothing
                CHD1_SB_WEEK_COUNT = Nothing
                CHD1_SB_LCT_CD = Nothing
                CHD1_AUTOPSY_CHK = Nothing
                CHD1_AUTOPSY_NO = Nothing
                CHD1_INDUCED_ABORTION_CHK = Nothing
                CHD1_MOTHER_CMPC_CHK = Nothing
                CHD1_COMMENT = Nothing
                CHD2_GENDER_CD = Nothing
                CHD2_CB_DT = Nothing
                CHD2_CB_TIME = Nothing
                CHD2_BLOODTYPE_CD = Nothing
                CHD2_RH_CD = Nothing
                CHD2_NEWBORN_NO = Nothing
                CHD2_PATIENT_NO = Nothing
                CHD2_NEWBORN_WEIGHT = Nothing
                CHD2_APGARSCORE_1MIN = Nothing
                CHD2_APGARSCORE_5MIN = Nothing
                CHD2_IMMATURE = Nothing
                CHD2_DEFORMITY = Nothing
                CHD2_SB = Nothing
                CHD2_CB_DIV3 = Nothing
                CHD2_CB_DIV4 = Nothing
                CHD2_CB_DIV5 = Nothing
                CHD2_CB_DIV6 = Nothing
                CHD2_CHK1 = Nothing
                CHD2_CHK2 = Nothing
                CHD2_CHK3 = Nothing
                CHD2_CHK4 = Nothing
                CHD2_CHK5 = Nothing
                CHD2_REMARKS = Nothing
                CHD2_SB_NO = Nothing
                CHD2_SB_DT = Nothing
                CHD2_SB_TIME = Nothing
                CHD2_SB_WEEK_COUNT = Nothing
                CHD2_SB_LCT_CD = Nothing
                CHD2_AUTOPSY_CHK = Nothing
                CHD2_AUTOPSY_NO = Nothing
                CHD2_INDUCED_ABORTION_CHK = Nothing
                CHD2_MOTHER_CMPC_CHK = Nothing
                CHD2_COMMENT = Nothing
                CHD3_GENDER_CD = Nothing
                CHD3_CB_DT = Nothing
                CHD3_CB_TIME = Nothing
                CHD3_BLOODTYPE_CD = Nothing
                CHD3_RH_CD = Nothing
                CHD3_NEWBORN_NO = Nothing
                CHD3_PATIENT_NO = Nothing
                CHD3_NEWBORN_WEIGHT = Nothing
                CHD3_APGARSCORE_1MIN = Nothing
                CHD3_APGARSCORE_5MIN = Nothing
                CHD3_IMMATURE = Nothing
                CHD3_DEFORMITY = Nothing
                CHD3_SB = Nothing
                CHD3_CB_DIV3 = Nothing
                CHD3_CB_DIV4 = Nothing
                CHD3_CB_DIV5 = Nothing
                CHD3_CB_DIV6 = Nothing
                CHD3_CHK1 = Nothing
                CHD3_CHK2 = Nothing
                CHD3_CHK3 = Nothing
                CHD3_CHK4 = Nothing
                CHD3_CHK5 = Nothing
                CHD3_REMARKS = Nothing
                CHD3_SB_NO = Nothing
                CHD3_SB_DT = Nothing
                CHD3_SB_TIME = Nothing
                CHD3_SB_WEEK_COUNT = Nothing
                CHD3_SB_LCT_CD = Nothing
                CHD3_AUTOPSY_CHK = Nothing
                CHD3_AUTOPSY_NO = Nothing
                CHD3_INDUCED_ABORTION_CHK = Nothing
                CHD3_MOTHER_CMPC_CHK = Nothing
                CHD3_COMMENT = Nothing
                SPARE01 = Nothing
                SPARE02 = Nothing
                SPARE03 = Nothing
                SPARE04 = Nothing
                ' The stature values are released last, in the same order used in clear(), so the
                ' two lists can be checked against each other line by line.
                CHD1_NEWBORN_STATURE = Nothing
                CHD2_NEWBORN_STATURE = Nothing
                CHD3_NEWBORN_STATURE = Nothing
            End If
        End If
        ' This call is outside both If blocks, so the base class always gets its own Dispose with
        ' the same disposing value. It runs after this class's own properties have been released.
        MyBase.Dispose(disposing)
    End Sub



End Class
