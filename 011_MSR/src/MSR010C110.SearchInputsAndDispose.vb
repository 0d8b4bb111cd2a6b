Partial Public Class MSR010C110
    Inherits MSR000C020

    'Required by the Windows Form Designer

    Private PatientNo As New List(Of String)

    '******************************************************************************
    '［機能］コンストラクタ
    '******************************************************************************
    Public Sub New()
        '---------------------
        ' デフォルトのコントロールセット
        '---------------------
        '[TAB] 患者タブ内の検索条件
        TAB_1_2 = New clsMSRSearchInp() {
            New clsMSRSearchInp(Nothing, clsMSRCOMMON.Enum_Tbl_CD.NONE, Nothing, "LORRIRIA_WARD.WARD_CD", "Search_Normal_Null_All",
                                New clsMSRSearchInp.clsLinkControls() {
                                    New clsMSRSearchInp.clsLinkControls(NameOf(cmb010MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                })
        }
        ' Like TAB_1_2, this entry passes Nothing as its first argument, so no checkbox gates it.
        ' The department column LORRIRIA_CH.DEPT_CD is used again by the chk118 entry in TAB_4_3.
        TAB_1_3 = New clsMSRSearchInp() {
            New clsMSRSearchInp(Nothing, clsMSRCOMMON.Enum_Tbl_CD.NONE, Nothing, "LORRIRIA_CH.DEPT_CD", "Search_Normal_Null_All",
                                New clsMSRSearchInp.clsLinkControls() {
                                    New clsMSRSearchInp.clsLinkControls(NameOf(cmb024MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                })
        }

        ' The first two entries take four numeric controls each, in the order cFROM, cFROM2, cTO,
        ' cTO2, and pass Nothing as the column. Keep both the count and the order of the
        ' ENUM_SQL_CTYPE values if a control is swapped.
        TAB_4_1 = New clsMSRSearchInp() {
            New clsMSRSearchInp(NameOf(chk055MSR010C110), clsMSRCOMMON.Enum_Tbl_CD.NONE, Nothing, Nothing, "Search_Range2",
                                New clsMSRSearchInp.clsLinkControls() {
                                    New clsMSRSearchInp.clsLinkControls(NameOf(num056MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric),
                                    New clsMSRSearchInp.clsLinkControls(NameOf(num058MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cFROM2, TELREMEX.clsDB.Enum_dbType.dbNumeric),
                                    New clsMSRSearchInp.clsLinkControls(NameOf(num061MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric),
                                    New clsMSRSearchInp.clsLinkControls(NameOf(num063MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cTO2, TELREMEX.clsDB.Enum_dbType.dbNumeric)
                                }),
            New clsMSRSearchInp(NameOf(chk065MSR010C110), clsMSRCOMMON.Enum_Tbl_CD.NONE, Nothing, Nothing, "Search_Range2",
                                New clsMSRSearchInp.clsLinkControls() {
                                    New clsMSRSearchInp.clsLinkControls(NameOf(num066MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric),
                                    New clsMSRSearchInp.clsLinkControls(NameOf(num068MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cFROM2, TELREMEX.clsDB.Enum_dbType.dbNumeric),
                                    New clsMSRSearchInp.clsLinkControls(NameOf(num071MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric),
                                    New clsMSRSearchInp.clsLinkControls(NameOf(num073MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cTO2, TELREMEX.clsDB.Enum_dbType.dbNumeric)
                                }),
            New clsMSRSearchInp(NameOf(chk075MSR010C110), clsMSRCOMMON.Enum_Tbl_CD.NONE, Nothing, Nothing, "Search_Or",
                                New clsMSRSearchInp.clsLinkControls() {
                                    New clsMSRSearchInp.clsLinkControls(NameOf(cmb076MSR010C110) & "," & NameOf(cmb079MSR010C110) & "," & NameOf(cmb082MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                    New clsMSRSearchInp.clsLinkControls(NameOf(cmb084MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                })
        }

        ' Every entry here is gated by the same checkbox, chk085. Each table code (cDISEASE_DIS,
        ' cDISEASE_SUB, cDISEASE_FOUR) gets a pair of entries: a diagnosis-class combo on
        ' DISEASE_DIV, and an ICD-10 from/to text pair on ICD10_CD. Adding a table code means
        ' adding both entries of its pair.
        TAB_4_2 = New clsMSRSearchInp() {
            New clsMSRSearchInp(NameOf(chk085MSR010C110), clsMSRCOMMON.Enum_Tbl_CD.cDISEASE_DIS, CST_CND_DISEASE_DIV, "LORRIRIA_DISEASE.DISEASE_DIV", "Search_Normal_NotNull",
                                New clsMSRSearchInp.clsLinkControls() {
                                    New clsMSRSearchInp.clsLinkControls(NameOf(cmb086MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                }),
            New clsMSRSearchInp(NameOf(chk085MSR010C110), clsMSRCOMMON.Enum_Tbl_CD.cDISEASE_DIS, CST_CND_ICD10, "LORRIRIA_DISEASE.ICD10_CD", "Search_Range_Not_Null",
                                New clsMSRSearchInp.clsLinkControls() {
                                    New clsMSRSearchInp.clsLinkControls(NameOf(txt088MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                    New clsMSRSearchInp.clsLinkControls(NameOf(txt090MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                }),
            New clsMSRSearchInp(NameOf(chk085MSR010C110), clsMSRCOMMON.Enum_Tbl_CD.cDISEASE_SUB, CST_CND_DISEASE_DIV, "LORRIRIA_DISEASE.DISEASE_DIV", "Search_Normal_NotNull",
                                New clsMSRSearchInp.clsLinkControls() {
                                    New clsMSRSearchInp.clsLinkControls(NameOf(cmb092MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                }),
            New clsMSRSearchInp(NameOf(chk085MSR010C110), clsMSRCOMMON.Enum_Tbl_CD.cDISEASE_SUB, CST_CND_ICD10, "LORRIRIA_DISEASE.ICD10_CD", "Search_Range_Not_Null",
                                New clsMSRSearchInp.clsLinkControls() {
                                    New clsMSRSearchInp.clsLinkControls(NameOf(txt094MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                    New clsMSRSearchInp.clsLinkControls(NameOf(txt096MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                }),
            New clsMSRSearchInp(NameOf(chk085MSR010C110), clsMSRCOMMON.Enum_Tbl_CD.cDISEASE_FOUR, CST_CND_DISEASE_DIV, "LORRIRIA_DISEASE.DISEASE_DIV", "Search_Normal_NotNull",
                                New clsMSRSearchInp.clsLinkControls() {
                                    New clsMSRSearchInp.clsLinkControls(NameOf(cmb098MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                }),
            New clsMSRSearchInp(NameOf(chk085MSR010C110), clsMSRCOMMON.Enum_Tbl_CD.cDISEASE_FOUR, CST_CND_ICD10, "LORRIRIA_DISEASE.ICD10_CD", "Search_Range_Not_Null",
                                New clsMSRSearchInp.clsLinkControls() {
                                    New clsMSRSearchInp.clsLinkControls(NameOf(txt100MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                    New clsMSRSearchInp.clsLinkControls(NameOf(txt102MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                })
            }

        ' In each Search_Or entry, the cNORMAL link names three combos in one comma-joined string,
        ' and a separate combo carries the cNOT values. No spaces go around the commas, so each
        ' part is an exact control name.
        TAB_4_3 = New clsMSRSearchInp() {
            New clsMSRSearchInp(NameOf(chk104MSR010C110), clsMSRCOMMON.Enum_Tbl_CD.cWARD_MST, Nothing, "LORRIRIA_WARD.WARD_CD", "Search_Or",
                                New clsMSRSearchInp.clsLinkControls() {
                                    New clsMSRSearchInp.clsLinkControls(NameOf(cmb105MSR010C110) & "," & NameOf(cmb108MSR010C110) & "," & NameOf(cmb111MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                    New clsMSRSearchInp.clsLinkControls(NameOf(cmb113MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                }),
            New clsMSRSearchInp(NameOf(chk114MSR010C110), clsMSRCOMMON.Enum_Tbl_CD.cWARD_MST, Nothing, "WARD_GRP_CD", "Search_Normal",
                                "LORRIRIA_WARD.WARD_CD IN (SELECT WARD_CD FROM MTM_WARD WHERE {0})",
                                New clsMSRSearchInp.clsLinkControls() {
                                    New clsMSRSearchInp.clsLinkControls(NameOf(cmb115MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                    New clsMSRSearchInp.clsLinkControls(NameOf(cmb117MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                }),
            New clsMSRSearchInp(NameOf(chk118MSR010C110), clsMSRCOMMON.Enum_Tbl_CD.cCH_MST, Nothing, "LORRIRIA_CH.DEPT_CD", "Search_Or",
                                New clsMSRSearchInp.clsLinkControls() {
                                    New clsMSRSearchInp.clsLinkControls(NameOf(cmb119MSR010C110) & "," & NameOf(cmb122MSR010C110) & "," & NameOf(cmb125MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                    New clsMSRSearchInp.clsLinkControls(NameOf(cmb127MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                }),
            New clsMSRSearchInp(NameOf(chk128MSR010C110), clsMSRCOMMON.Enum_Tbl_CD.cCH_MST, Nothing, "LORRIRIA_CH.INSURANCE_CD1/SEPARATOR/LORRIRIA_CH.INSURANCE_CD2/SEPARATOR/LORRIRIA_CH.INSURANCE_CD3", "Search_Or",
                                New clsMSRSearchInp.clsLinkControls() {
                                    New clsMSRSearchInp.clsLinkControls(NameOf(cmb129MSR010C110) & "," & NameOf(cmb132MSR010C110) & "," & NameOf(cmb135MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                    New clsMSRSearchInp.clsLinkControls(NameOf(cmb137MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                }),
            New clsMSRSearchInp(NameOf(chk138MSR010C110), clsMSRCOMMON.Enum_Tbl_CD.cLENDITM_MST, Nothing, "LORRIRIA_LENDITM.RECORD_MNGSTATUS_CD", "Search_Or",
                                New clsMSRSearchInp.clsLinkControls() {
                                    New clsMSRSearchInp.clsLinkControls(NameOf(cmb139MSR010C110) & "," & NameOf(cmb142MSR010C110) & "," & NameOf(cmb145MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                    New clsMSRSearchInp.clsLinkControls(NameOf(cmb147MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                }),
            New clsMSRSearchInp(NameOf(chk148MSR010C110), clsMSRCOMMON.Enum_Tbl_CD.cLENDITM_MST, Nothing, "LORRIRIA_LENDITM.SUMMARY_MNGSTATUS_CD", "Search_Or",
                                New clsMSRSearchInp.clsLinkControls() {
                                    New clsMSRSearchInp.clsLinkControls(NameOf(cmb149MSR010C110) & "," & NameOf(cmb152MSR010C110) & "," & NameOf(cmb155MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                    New clsMSRSearchInp.clsLinkControls(NameOf(cmb157MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                })
            }

        ' This range has neither a checkbox nor a column name, unlike TAB_7_2, which names its
        ' column.
        TAB_6 = New clsMSRSearchInp() {
            New clsMSRSearchInp(Nothing, clsMSRCOMMON.Enum_Tbl_CD.NONE, Nothing, Nothing, "Search_Range",
                                New clsMSRSearchInp.clsLinkControls() {
                                    New clsMSRSearchInp.clsLinkControls(NameOf(num256MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric),
                                    New clsMSRSearchInp.clsLinkControls(NameOf(num258MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)
                                })
        }

        ' Last discharge date is the only date-typed range on the panel. Its from and to controls
        ' are BT_Date, typed dbDateTime, and the range runs on LORRIRIA_HSP.OUT_HSP_DT.
        TAB_7_2 = New clsMSRSearchInp() {
            New clsMSRSearchInp(Nothing, clsMSRCOMMON.Enum_Tbl_CD.NONE, "最終退院日", "LORRIRIA_HSP.OUT_HSP_DT", "Search_Range",
                                New clsMSRSearchInp.clsLinkControls() {
                                    New clsMSRSearchInp.clsLinkControls(NameOf(dte271MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
                                    New clsMSRSearchInp.clsLinkControls(NameOf(dte273MSR010C110), clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)
                                })
        }

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is Nothing when the designer has added no components, so it is tested before
        ' Dispose is called.
        If disposing AndAlso components IsNot Nothing Then
            ' Disposing the components container also disposes the components added to it. This
            ' happens only when disposing is True, meaning Dispose was called from code. On the
            ' finalizer path, disposing is False and other managed objects must not be touched,
            ' because they may already have been finalized.
            components.Dispose()
        End If
        ' The base class is always asked to dispose, whether or not components existed, so its own
        ' cleanup runs in every case.
        MyBase.Dispose(disposing)
    End Sub

End Class
