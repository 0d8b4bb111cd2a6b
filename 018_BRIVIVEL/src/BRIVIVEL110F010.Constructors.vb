' Four constructors give the form the same starting state, then apply the caller's arguments and
' pick a search mode. Each one calls the base constructor, sets the same defaults (exclusive flag,
' a 17-entry list of column names in csvItemCommon, CANSEL as the return value, cleared flags),
' and runs InitializeComponent. Only after that does it store the owner, gender, overwrite setting
' and disease name. The overload used decides SearchMode: EXTRACTION with no arguments, ADDITION
' with owner and gender, and NORMAL with the overwrite setting. A non-empty disease name gives
' KANZI_SEARCH instead.
Partial Public Class BRIVIVEL110F010
    Inherits BRIVIVEL.BRIVIVEL000F010

    Public Sub New()

        MyBase.New()

        pbExclusive = True
        csvItemCommon = New String() {"MNG_DIV", "MNG_NO", "HSP_DISEASE_CD", "ICD10_CD", "L_GRP_CD", "M_GRP_CD", "S_GRP_CD", "DISEASE_NM", "DISEASE_KNM", "RECEIPT_CD", "NONDSP_FLG", "DSP_GRP1_FLG", "DSP_GRP2_FLG", "DSP_GRP3_FLG", "DSP_GRP4_FLG", "DSP_GRP5_FLG", "ABBREVIATION"}
        _Ctl1 = Nothing
        _OwnerCtl = Nothing
        iGender = 0
        _PDisease_nm = Nothing
        ' fret starts as CANSEL, so it reports cancel unless later form code sets another value.
        fret = TELREMEX.frmBase.Enum_FormReturn.CANSEL
        Shown_Flg = False
        pbGrpSelected = False

        InitializeComponent()

        ' The parameterless form has no owner or gender, and _OwnerCtl is cleared again after
        ' InitializeComponent.
        SearchMode = Enum_Mode.EXTRACTION
        _PGender = Nothing
        _OwnerCtl = Nothing

    End Sub

    Public Sub New(ByVal ownerctl As String, ByVal PGender As String)

        MyBase.New()

        pbExclusive = True
        csvItemCommon = New String() {"MNG_DIV", "MNG_NO", "HSP_DISEASE_CD", "ICD10_CD", "L_GRP_CD", "M_GRP_CD", "S_GRP_CD", "DISEASE_NM", "DISEASE_KNM", "RECEIPT_CD", "NONDSP_FLG", "DSP_GRP1_FLG", "DSP_GRP2_FLG", "DSP_GRP3_FLG", "DSP_GRP4_FLG", "DSP_GRP5_FLG", "ABBREVIATION"}
        _Ctl1 = Nothing
        _OwnerCtl = Nothing
        iGender = 0
        _PDisease_nm = Nothing
        fret = TELREMEX.frmBase.Enum_FormReturn.CANSEL
        Shown_Flg = False
        pbGrpSelected = False

        InitializeComponent()

        ' These arguments are assigned after InitializeComponent, so they replace the Nothing
        ' defaults set above.
        _OwnerCtl = ownerctl
        _PGender = PGender
        SearchMode = Enum_Mode.ADDITION

    End Sub

    Public Sub New(ByVal ownerctl As String, ByVal Pjapanese_OverWrite As TELREMEX.clsConst.Enum_OverWrite, ByVal PGender As String, ByVal PIcd10 As String)

        MyBase.New()

        pbExclusive = True
        csvItemCommon = New String() {"MNG_DIV", "MNG_NO", "HSP_DISEASE_CD", "ICD10_CD", "L_GRP_CD", "M_GRP_CD", "S_GRP_CD", "DISEASE_NM", "DISEASE_KNM", "RECEIPT_CD", "NONDSP_FLG", "DSP_GRP1_FLG", "DSP_GRP2_FLG", "DSP_GRP3_FLG", "DSP_GRP4_FLG", "DSP_GRP5_FLG", "ABBREVIATION"}
        _Ctl1 = Nothing
        _OwnerCtl = Nothing
        iGender = 0
        _PDisease_nm = Nothing
        fret = TELREMEX.frmBase.Enum_FormReturn.CANSEL
        Shown_Flg = False
        pbGrpSelected = False

        InitializeComponent()

        _PJapanese = Pjapanese_OverWrite
        _OwnerCtl = ownerctl
        _PGender = PGender
        SearchMode = Enum_Mode.NORMAL

    End Sub

    Public Sub New(ByVal ownerctl As String, ByVal Pjapanese_OverWrite As TELREMEX.clsConst.Enum_OverWrite, ByVal PGender As String, ByVal PIcd10 As String, ByVal PDisease_nm As String)

        MyBase.New()

        pbExclusive = True
        csvItemCommon = New String() {"MNG_DIV", "MNG_NO", "HSP_DISEASE_CD", "ICD10_CD", "L_GRP_CD", "M_GRP_CD", "S_GRP_CD", "DISEASE_NM", "DISEASE_KNM", "RECEIPT_CD", "NONDSP_FLG", "DSP_GRP1_FLG", "DSP_GRP2_FLG", "DSP_GRP3_FLG", "DSP_GRP4_FLG", "DSP_GRP5_FLG", "ABBREVIATION"}
        _Ctl1 = Nothing
        _OwnerCtl = Nothing
        iGender = 0
        _PDisease_nm = Nothing
        fret = TELREMEX.frmBase.Enum_FormReturn.CANSEL
        Shown_Flg = False
        pbGrpSelected = False

        InitializeComponent()

        ' The disease name is stored before the check below, which reads the field rather than the
        ' parameter.
        _PDisease_nm = PDisease_nm
        _PJapanese = Pjapanese_OverWrite
        _OwnerCtl = ownerctl
        _PGender = PGender
        ' For example, Nothing or "" gives NORMAL, as in the four-argument overload, while a name
        ' such as "X" gives KANZI_SEARCH.
        If String.IsNullOrEmpty(_PDisease_nm) Then
            SearchMode = Enum_Mode.NORMAL
        Else
            SearchMode = Enum_Mode.KANZI_SEARCH
        End If

    End Sub

End Class
