' Builds one screen class on a shared base form and sets its run options when it is created. The
' constructor first runs InitializeComponent so that the designer's controls exist. It then copies
' eight caller-supplied values into fields that the rest of the class can read: a search number,
' an execution mode, five on/off management-item flags and a receipt-date flag. Nothing here reads
' those fields back. So the values the caller passes at construction are the state that the other
' parts of the partial class start from. The Imports line lets members of TELREMEX.clsConst be
' named without qualifying them.
Imports TELREMEX.clsConst

Partial Public Class ZALVANO020F010
    Inherits ZALVANO000F010

#Region " field "

#Region " グリッド関連 "

#If False Then ' 重複定義（別ピースのものを使う）
    ''' <summary>選択時のスタイル</summary>
    Private csSelected(2) As DataGridViewCellStyle

    ''' <summary>状態列</summary>
    Private csTextColStatus(2) As DataGridViewColumn
#End If

#End Region

#End Region

#Region " 定数 "

#If False Then ' 重複定義（別ピースのものを使う）
    '[ADD]2013/12/17 棚管理機能向上No.31 START
    '[ADD]2013/12/17 棚管理機能向上No.31 END

    ''' <summary>前回値保持コントロール</summary>
    Protected ReadOnly LastValueCtl As String() = {"rdo066ZALVANO020F010", _
                                                         "rdo067ZALVANO020F010", _
                                                         "rdo073ZALVANO020F010", _
                                                         "rdo074ZALVANO020F010", _
                                                         "rdo077ZALVANO020F010", _
                                                         "rdo078ZALVANO020F010", _
                                                         "rdo081ZALVANO020F010", _
                                                         "rdo082ZALVANO020F010", _
                                                         "chk084ZALVANO020F010", _
                                                         "chk085ZALVANO020F010", _
                                                         "chk086ZALVANO020F010", _
                                                         "chk087ZALVANO020F010", _
                                                         "chk088ZALVANO020F010", _
                                                         "chk091ZALVANO020F010", _
                                                         "rdo100ZALVANO020F010", _
                                                         "rdo101ZALVANO020F010", _
                                                         "rdo102ZALVANO020F010", _
                                                         "rdo127ZALVANO020F010", _
                                                         "rdo128ZALVANO020F010", _
                                                         "rdo134ZALVANO020F010", _
                                                         "rdo135ZALVANO020F010", _
                                                         "rdo138ZALVANO020F010", _
                                                         "rdo139ZALVANO020F010", _
                                                         "rdo142ZALVANO020F010", _
                                                         "rdo143ZALVANO020F010", _
                                                         "rdo172ZALVANO020F010", _
                                                         "rdo173ZALVANO020F010", _
                                                         "rdo179ZALVANO020F010", _
                                                         "rdo180ZALVANO020F010", _
                                                         "rdo183ZALVANO020F010", _
                                                         "rdo184ZALVANO020F010"}

    ''' <summary>全てのグリッドの選択列</summary>
    Protected ReadOnly C_GRID_NAME_COL As String()() = {New String() {"c14053ZALVANO020F010"}, _
                                                              New String() {"c06120ZALVANO020F010", _
                                                                          "c07120ZALVANO020F010", _
                                                                          "c08120ZALVANO020F010", _
                                                                          "c09120ZALVANO020F010", _
                                                                          "c10120ZALVANO020F010", _
                                                                          "c11120ZALVANO020F010", _
                                                                          "c12120ZALVANO020F010", _
                                                                          "c13120ZALVANO020F010", _
                                                                          "c14120ZALVANO020F010", _
                                                                          "c15120ZALVANO020F010"}, _
                                                               New String() {"c07156ZALVANO020F010", _
                                                                          "c08156ZALVANO020F010", _
                                                                          "c09156ZALVANO020F010", _
                                                                          "c10156ZALVANO020F010", _
                                                                          "c11156ZALVANO020F010", _
                                                                          "c12156ZALVANO020F010"}}

    ''' <summary>
    ''' The reversed back colour comes from CST_PATIENT_COLOR in TELREMEX.clsConst, so changing that
    ''' constant also changes this highlight.
    ''' </summary>
    Protected ReadOnly C_REVERSE_BACKCOLOR As Color = CST_PATIENT_COLOR  '色反転 

    'レポートコントロール情報
    ''' <summary>プレビュー/印刷
    ''' ★差込文字パラメータ：ページ数、データ不足メッセージ用
    ''' </summary>
    Protected ReadOnly C_PRT_CTLS_Return As PrtCtlInfo() = New PrtCtlInfo() { _
                              New PrtCtlInfo("pnl065ZALVANO020F010", Enum_PrtCtlDspMode.Both), _
                              New PrtCtlInfo("lbl071ZALVANO020F010", Enum_PrtCtlDspMode.Report), _
                              New PrtCtlInfo("grp072ZALVANO020F010", Enum_PrtCtlDspMode.Report), _
                              New PrtCtlInfo("lbl075ZALVANO020F010", Enum_PrtCtlDspMode.Report), _
                              New PrtCtlInfo("grp076ZALVANO020F010", Enum_PrtCtlDspMode.Report), _
                              New PrtCtlInfo("grp080ZALVANO020F010", Enum_PrtCtlDspMode.Both)}

    ''' <summary>プレビュー/印刷
    '''★差込文字パラメータ：ページ数、データ不足メッセージ用
    ''' </summary>
    Protected ReadOnly C_PRT_CTLS_Back As PrtCtlInfo() = New PrtCtlInfo() { _
                              New PrtCtlInfo("pnl126ZALVANO020F010", Enum_PrtCtlDspMode.Both), _
                              New PrtCtlInfo("lbl132ZALVANO020F010", Enum_PrtCtlDspMode.Report), _
                              New PrtCtlInfo("grp133ZALVANO020F010", Enum_PrtCtlDspMode.Report), _
                              New PrtCtlInfo("lbl136ZALVANO020F010", Enum_PrtCtlDspMode.Report), _
                              New PrtCtlInfo("grp137ZALVANO020F010", Enum_PrtCtlDspMode.Report), _
                              New PrtCtlInfo("grp141ZALVANO020F010", Enum_PrtCtlDspMode.Both)}

    ''' <summary>プレビュー/印刷
    ''' ★差込文字パラメータ：ページ数、データ不足メッセージ用
    ''' </summary>
    Protected ReadOnly C_PRT_CTLS_Prepare As PrtCtlInfo() = New PrtCtlInfo() { _
                              New PrtCtlInfo("pnl171ZALVANO020F010", Enum_PrtCtlDspMode.Both), _
                              New PrtCtlInfo("lbl177ZALVANO020F010", Enum_PrtCtlDspMode.Report), _
                              New PrtCtlInfo("grp178ZALVANO020F010", Enum_PrtCtlDspMode.Report), _
                              New PrtCtlInfo("grp182ZALVANO020F010", Enum_PrtCtlDspMode.Both)}

    ''' <summary>ISPA3011:返却画面用の並び順</summary>
    Protected ReadOnly C_RETURN_ORDER As String() = {Nothing, _
                            " HSP_DEPT_DSPORDER,HSP_DEPT_CD,HSP_DOCTOR_DSPORDER,HSP_DOCTOR_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " HSP_DOCTOR_DSPORDER,HSP_DOCTOR_CD,HSP_DEPT_DSPORDER,HSP_DEPT_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " HSP_DEPT_DSPORDER,HSP_DEPT_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " HSP_WARD_DSPORDER,HSP_WARD_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " CH_DEPT_DSPORDER,CH_DEPT_CD,CH_DOCTOR_DSPORDER,CH_DOCTOR_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " CH_DOCTOR_DSPORDER,CH_DOCTOR_CD,CH_DEPT_DSPORDER,CH_DEPT_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " CH_DEPT_DSPORDER,CH_DEPT_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " CH_WARD_DSPORDER,CH_WARD_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,SUMMARY_MAKER_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR001_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR002_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR003_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR004_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR005_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR006_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR007_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR008_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR009_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR010_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR011_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR012_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR013_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR014_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR015_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR016_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR017_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR018_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR019_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR020_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR021_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR022_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR023_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR024_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR025_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR026_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR027_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR028_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR029_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR030_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR031_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR032_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR033_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR034_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR035_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR036_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR037_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR038_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR039_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC", _
                            " SUMMARY_MAKER_DSPORDER,DOCTOR040_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC"}

    ''' <summary>診察医№配列</summary>
    Protected ReadOnly C_INSPECT_DOCTOR_NO As Integer() = {0, _
                                                         11, _
                                                         12, _
                                                         13, _
                                                         14, _
                                                         15, _
                                                         16, _
                                                         17, _
                                                         18, _
                                                         19, _
                                                         20, _
                                                         21, _
                                                         22, _
                                                         23, _
                                                         24, _
                                                         25, _
                                                         26, _
                                                         27, _
                                                         28, _
                                                         29, _
                                                         30, _
                                                         31, _
                                                         32, _
                                                         33, _
                                                         34, _
                                                         35, _
                                                         36, _
                                                         37, _
                                                         38, _
                                                         39, _
                                                         40, _
                                                         41, _
                                                         42, _
                                                         43, _
                                                         44, _
                                                         45, _
                                                         46, _
                                                         47, _
                                                         48, _
                                                         49, _
                                                         50}

    ''' <summary>診察医項目名配列</summary>
    Protected ReadOnly C_INSPECT_DOCTOR_ITEMNM As String() = {String.Empty, _
                                                             "DOCTOR001_CD", _
                                                             "DOCTOR002_CD", _
                                                             "DOCTOR003_CD", _
                                                             "DOCTOR004_CD", _
                                                             "DOCTOR005_CD", _
                                                             "DOCTOR006_CD", _
                                                             "DOCTOR007_CD", _
                                                             "DOCTOR008_CD", _
                                                             "DOCTOR009_CD", _
                                                             "DOCTOR010_CD", _
                                                             "DOCTOR011_CD", _
                                                             "DOCTOR012_CD", _
                                                             "DOCTOR013_CD", _
                                                             "DOCTOR014_CD", _
                                                             "DOCTOR015_CD", _
                                                             "DOCTOR016_CD", _
                                                             "DOCTOR017_CD", _
                                                             "DOCTOR018_CD", _
                                                             "DOCTOR019_CD", _
                                                             "DOCTOR020_CD", _
                                                             "DOCTOR021_CD", _
                                                             "DOCTOR022_CD", _
                                                             "DOCTOR023_CD", _
                                                             "DOCTOR024_CD", _
                                                             "DOCTOR025_CD", _
                                                             "DOCTOR026_CD", _
                                                             "DOCTOR027_CD", _
                                                             "DOCTOR028_CD", _
                                                             "DOCTOR029_CD", _
                                                             "DOCTOR030_CD", _
                                                             "DOCTOR031_CD", _
                                                             "DOCTOR032_CD", _
                                                             "DOCTOR033_CD", _
                                                             "DOCTOR034_CD", _
                                                             "DOCTOR035_CD", _
                                                             "DOCTOR036_CD", _
                                                             "DOCTOR037_CD", _
                                                             "DOCTOR038_CD", _
                                                             "DOCTOR039_CD", _
                                                             "DOCTOR040_CD"}


    ''' <summary>背面画面用の並び順</summary>
    Protected ReadOnly C_BACK_ORDER As String() = {String.Empty, _
                                                    " BORROWERDIV_DSPORDER,BORROWER_DIV,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC,LENDITEM_CD", _
                                                    " BORROWER_NM,BORROWER_DSPORDER,BORROWER_CD,BORROWERDIV_DSPORDER,BORROWER_DIV,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC,LENDITEM_CD", _
                                                    " LCT_DSPORDER,LCT_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC,LENDITEM_CD", _
                                                    " PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC,LENDITEM_CD"}

#End If

#End Region

    ''' <summary>
    ''' Callers must pass all eight arguments in this fixed order because there are no optional
    ''' parameters or overloads here. The five Boolean management-item arguments share a type, so
    ''' swapping two of them still compiles but sets the wrong flag. The execution mode comes in as
    ''' a plain Integer and is converted to the base form's enum below, so callers need not
    ''' reference that enum type.
    ''' </summary>
    Public Sub New(ByVal pSrchNo As Integer, _
                   ByVal pExeMode As Integer, _
                   ByVal pMngItmMode_1 As Boolean, _
                   ByVal pMngItmMode_2 As Boolean, _
                   ByVal pMngItmMode_3 As Boolean, _
                   ByVal pMngItmMode_4 As Boolean, _
                   ByVal pMngItmMode_5 As Boolean, _
                   ByVal pExistReceiptDt As Boolean)

        InitializeComponent()

        ' These assignments run after InitializeComponent has returned. Any code reached from
        ' InitializeComponent therefore still sees these fields at their defaults (0, the zero
        ' enum value, False) and not at the caller's values. Logic that depends on the search
        ' number or flags must run later, for example in load handling, and not during component
        ' setup.
        pSearch_No = pSrchNo
        ' CType from Integer to an enum does not check that the number matches a defined member. A
        ' value such as 99 is stored as-is with no exception. Code that later does Select Case on
        ' peExeMode then falls to Case Else or matches nothing. Whether the value is meaningful
        ' depends entirely on the caller.
        peExeMode = CType(pExeMode, ZALVANO000F010.Enum_ExeMode)
        ' Each of the five management-item flags maps one-to-one by its number. pMngItmMode_1 goes
        ' to pMngItemMode1, and so on through 5, with no combining or defaulting. For example, a
        ' caller passing (True, False, False, True, False) leaves modes 1 and 4 set and the rest
        ' cleared.
        pMngItemMode1 = pMngItmMode_1
        ' Stored separately from the other flags, so a later check can test mode 2 on its own
        ' without looking at modes 1, 3, 4 or 5.
        pMngItemMode2 = pMngItmMode_2
        ' Same direct copy for mode 3. No check here prevents several modes from being True at
        ' once.
        pMngItemMode3 = pMngItmMode_3
        ' Mode 4 is stored as given. Like the others, its default before this line runs is False.
        pMngItemMode4 = pMngItmMode_4
        ' Last of the five flags. After this line all five hold exactly the caller's values.
        pMngItemMode5 = pMngItmMode_5
        ' The parameter named pExistReceiptDt is stored under the different field name
        ' pSettingReceiptDt. Code elsewhere reads the value through the field name, not the
        ' parameter name. Passing False leaves the field at its default, so the effect is the same
        ' as not setting it at all.
        pSettingReceiptDt = pExistReceiptDt
    End Sub

End Class
