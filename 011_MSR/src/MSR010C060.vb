' Prepares this search tab when its user control loads. The condition table is passed to
' setSearchList, the ten yes/no combos and the ten item-code combos get their lists, setControl
' runs with ENUM_LOAD, and setFocus brings the tab to the front and selects its first checkbox.
' The yes/no list comes from clsConst.getOnYseNo, and the item-code list comes from
' clsComboCom.getCombo over a clsDB connection that is open only for that read. Each combo is
' bound to its own copy of its list. The control must sit on a form of type frmBase, because both
' the logging and the error path cast TopLevelControl to that type.
Imports TELREMEX
Imports BRIVIVEL

''' <summary>
''' One search tab with eleven conditions, each a checkbox in CONTROLS_001. Ten rows pair an item
''' code combo (cITEM, STRING) with a yes/no combo (cNORMAL, NUMBER) against
''' "LORRIRIA_ASST1.ASST_ITM{0}". The eleventh is a last-updated range on LORRIRIA_ASST1.LASTUPD_DT using
''' cFROM and cTO dates. The entries find their controls by name string, so each string must match a
''' Name set in the designer exactly. A renamed control no longer matches its entry, and the
''' compiler gives no error.
''' </summary>
Public Class MSR010C060

#Region " 変数定義 "
    ''' <summary>
    ''' コントロール定義部
    ''' </summary>
    ''' <remarks></remarks>
    Private ReadOnly CONTROLS_001() As clsMSRSearchInp = { _
                New clsMSRSearchInp("chk002MSR010C060", _
                                    clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_ASST1, _
                                    Nothing, _
                                    "LORRIRIA_ASST1.ASST_ITM{0}", _
                                    "Search_Normal", _
                                    New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb003MSR010C060", _
                                                                            clsMSRSearch.ENUM_SQL_CTYPE.cITEM, _
                                                                            clsDB.Enum_dbType.dbNVarChar _
                                                                            ), _
                                        New clsMSRSearchInp.clsLinkControls("cmb005MSR010C060", _
                                                                            clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, _
                                                                            clsDB.Enum_dbType.dbInt _
                                                                            ) _
                                        } _
                                    ), _
                New clsMSRSearchInp("chk006MSR010C060", _
                                    clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_ASST1, _
                                    Nothing, _
                                    "LORRIRIA_ASST1.ASST_ITM{0}", _
                                    "Search_Normal", _
                                    New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb007MSR010C060", _
                                                                            clsMSRSearch.ENUM_SQL_CTYPE.cITEM, _
                                                                            clsDB.Enum_dbType.dbNVarChar _
                                                                            ), _
                                        New clsMSRSearchInp.clsLinkControls("cmb009MSR010C060", _
                                                                            clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, _
                                                                            clsDB.Enum_dbType.dbInt _
                                                                            ) _
                                        } _
                                    ), _
                New clsMSRSearchInp("chk010MSR010C060", _
                                    clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_ASST1, _
                                    Nothing, _
                                    "LORRIRIA_ASST1.ASST_ITM{0}", _
                                    "Search_Normal", _
                                    New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb011MSR010C060", _
                                                                            clsMSRSearch.ENUM_SQL_CTYPE.cITEM, _
                                                                            clsDB.Enum_dbType.dbNVarChar _
                                                                            ), _
                                        New clsMSRSearchInp.clsLinkControls("cmb013MSR010C060", _
                                                                            clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, _
                                                                            clsDB.Enum_dbType.dbInt _
                                                                            ) _
                                        } _
                                    ), _
                New clsMSRSearchInp("chk014MSR010C060", _
                                    clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_ASST1, _
                                    Nothing, _
                                    "LORRIRIA_ASST1.ASST_ITM{0}", _
                                    "Search_Normal", _
                                    New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb015MSR010C060", _
                                                                            clsMSRSearch.ENUM_SQL_CTYPE.cITEM, _
                                                                            clsDB.Enum_dbType.dbNVarChar _
                                                                            ), _
                                        New clsMSRSearchInp.clsLinkControls("cmb017MSR010C060", _
                                                                            clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, _
                                                                            clsDB.Enum_dbType.dbInt _
                                                                            ) _
                                        } _
                                    ), _
                New clsMSRSearchInp("chk018MSR010C060", _
                                    clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_ASST1, _
                                    Nothing, _
                                    "LORRIRIA_ASST1.ASST_ITM{0}", _
                                    "Search_Normal", _
                                    New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb019MSR010C060", _
                                                                            clsMSRSearch.ENUM_SQL_CTYPE.cITEM, _
                                                                            clsDB.Enum_dbType.dbNVarChar _
                                                                            ), _
                                        New clsMSRSearchInp.clsLinkControls("cmb021MSR010C060", _
                                                                            clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, _
                                                                            clsDB.Enum_dbType.dbInt _
                                                                            ) _
                                        } _
                                    ), _
                New clsMSRSearchInp("chk022MSR010C060", _
                                    clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_ASST1, _
                                    Nothing, _
                                    "LORRIRIA_ASST1.ASST_ITM{0}", _
                                    "Search_Normal", _
                                    New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb023MSR010C060", _
                                                                            clsMSRSearch.ENUM_SQL_CTYPE.cITEM, _
                                                                            clsDB.Enum_dbType.dbNVarChar _
                                                                            ), _
                                        New clsMSRSearchInp.clsLinkControls("cmb025MSR010C060", _
                                                                            clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, _
                                                                            clsDB.Enum_dbType.dbInt _
                                                                            ) _
                                        } _
                                    ), _
                New clsMSRSearchInp("chk026MSR010C060", _
                                    clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_ASST1, _
                                    Nothing, _
                                    "LORRIRIA_ASST1.ASST_ITM{0}", _
                                    "Search_Normal", _
                                    New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb027MSR010C060", _
                                                                            clsMSRSearch.ENUM_SQL_CTYPE.cITEM, _
                                                                            clsDB.Enum_dbType.dbNVarChar _
                                                                            ), _
                                        New clsMSRSearchInp.clsLinkControls("cmb029MSR010C060", _
                                                                            clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, _
                                                                            clsDB.Enum_dbType.dbInt _
                                                                            ) _
                                        } _
                                    ), _
                New clsMSRSearchInp("chk030MSR010C060", _
                                    clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_ASST1, _
                                    Nothing, _
                                    "LORRIRIA_ASST1.ASST_ITM{0}", _
                                    "Search_Normal", _
                                    New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb031MSR010C060", _
                                                                            clsMSRSearch.ENUM_SQL_CTYPE.cITEM, _
                                                                            clsDB.Enum_dbType.dbNVarChar _
                                                                            ), _
                                        New clsMSRSearchInp.clsLinkControls("cmb033MSR010C060", _
                                                                            clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, _
                                                                            clsDB.Enum_dbType.dbInt _
                                                                            ) _
                                        } _
                                    ), _
                New clsMSRSearchInp("chk034MSR010C060", _
                                    clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_ASST1, _
                                    Nothing, _
                                    "LORRIRIA_ASST1.ASST_ITM{0}", _
                                    "Search_Normal", _
                                    New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb035MSR010C060", _
                                                                            clsMSRSearch.ENUM_SQL_CTYPE.cITEM, _
                                                                            clsDB.Enum_dbType.dbNVarChar _
                                                                            ), _
                                        New clsMSRSearchInp.clsLinkControls("cmb037MSR010C060", _
                                                                            clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, _
                                                                            clsDB.Enum_dbType.dbInt _
                                                                            ) _
                                        } _
                                    ), _
                New clsMSRSearchInp("chk038MSR010C060", _
                                    clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_ASST1, _
                                    Nothing, _
                                    "LORRIRIA_ASST1.ASST_ITM{0}", _
                                    "Search_Normal", _
                                    New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb039MSR010C060", _
                                                                            clsMSRSearch.ENUM_SQL_CTYPE.cITEM, _
                                                                            clsDB.Enum_dbType.dbNVarChar _
                                                                            ), _
                                        New clsMSRSearchInp.clsLinkControls("cmb041MSR010C060", _
                                                                            clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, _
                                                                            clsDB.Enum_dbType.dbInt _
                                                                            ) _
                                        } _
                                    ), _
                New clsMSRSearchInp("chk042MSR010C060", _
                                    clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_ASST1, _
                                    Nothing, _
                                    "LORRIRIA_ASST1.LASTUPD_DT", _
                                    "Search_Range", _
                                    New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("dte043MSR010C060", _
                                                                            clsMSRSearch.ENUM_SQL_CTYPE.cFROM, _
                                                                            clsDB.Enum_dbType.dbDateTime _
                                                                            ), _
                                        New clsMSRSearchInp.clsLinkControls("dte045MSR010C060", _
                                                                            clsMSRSearch.ENUM_SQL_CTYPE.cTO, _
                                                                            clsDB.Enum_dbType.dbDateTime _
                                                                            ) _
                                        } _
                                    ) _
                }
#End Region

#Region " フォームイベントハンドラー "
    ''' <summary>
    ''' フォームロード時
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MSR010C060_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '//Designモード以外なら実行
        If Me.DesignMode Then
            ' Load also fires while the control is open in the Visual Studio designer, where the
            ' top-level control is not a frmBase and no configured database is available. Leaving
            ' here keeps the cast, the database read and the data binding from running there.
            Exit Sub
        End If

        '//処理開始
        CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "MSR010C060_Load", "コントロールロード START")

        ' Everything after the start log runs inside this Try: registration, combo filling,
        ' setControl and setFocus. A failure in any of them stops the remaining steps and goes to
        ' the single Catch below. The start log itself sits outside, so a failed cast there leaves
        ' this handler uncaught.
        Try
            ' The whole eleven-entry CONTROLS_001 array is handed over once per load. This happens
            ' before any combo has a DataSource, so at this point the linked combos named in the
            ' entries still hold no lists.
            Call setSearchList(CONTROLS_001)


            'コンボボックス初期化
            Dim cmbcom As New clsComboCom
            ' The table variable is declared outside the inner Try so that its Finally block can
            ' reach it. The same variable is reused, first for the yes/no list and then for the
            ' item-code list.
            Dim dt As DataTable

            ' The inner Try has a Finally but no Catch. If filling a combo or reading the database
            ' fails, the Finally still runs, and the exception then moves on to the outer Catch
            ' and ErrorProc.
            Try
                ' One yes/no table is fetched and then copied for each of the ten combos. These
                ' are the cNORMAL controls, bound as dbInt, that sit second in each of the first
                ' ten CONTROLS_001 entries. The argument True is passed as it stands.
                dt = clsConst.getOnYseNo(True)
                ' Each combo receives its own Copy and not the shared table. Combos bound to one
                ' DataTable share a single CurrencyManager through the form's BindingContext, so
                ' choosing a value in one would move all ten together. DataTable.Copy duplicates
                ' both schema and rows, so the copies are independent of the original.
                cmb005MSR010C060.DataSource = dt.Copy
                cmb009MSR010C060.DataSource = dt.Copy
                cmb013MSR010C060.DataSource = dt.Copy
                cmb017MSR010C060.DataSource = dt.Copy
                cmb021MSR010C060.DataSource = dt.Copy
                cmb025MSR010C060.DataSource = dt.Copy
                cmb029MSR010C060.DataSource = dt.Copy
                cmb033MSR010C060.DataSource = dt.Copy
                cmb037MSR010C060.DataSource = dt.Copy
                cmb041MSR010C060.DataSource = dt.Copy
                ' The source table is disposed only after the last copy has been bound. The ten
                ' bound copies are separate objects and keep their rows. Clearing the variable
                ' lets the second fetch below reuse it.
                dt.Dispose()
                dt = Nothing

                ' The connection is opened only for the item-code read and is disposed at End
                ' Using, even when getCombo throws. The copies are made inside the block, but
                ' DataTables hold their rows in memory, so the combos need nothing from the
                ' connection afterwards.
                Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                    ' The item-code list fills the ten cITEM combos. These are bound as dbNVarChar
                    ' and come first in each of the first ten entries. The combo numbers step by
                    ' four per row. For example, the fourth row chk014 pairs item combo cmb015
                    ' (003 + 4 × 3) with yes/no combo cmb017 (005 + 4 × 3).
                    dt = cmbcom.getCombo(db, clsComboCom.Enum_ComboType.Enum_M_Asst1Itm)
                    ' As with the yes/no combos, each item-code combo gets a separate copy so that
                    ' its selection moves on its own.
                    cmb003MSR010C060.DataSource = dt.Copy
                    cmb007MSR010C060.DataSource = dt.Copy
                    cmb011MSR010C060.DataSource = dt.Copy
                    cmb015MSR010C060.DataSource = dt.Copy
                    cmb019MSR010C060.DataSource = dt.Copy
                    cmb023MSR010C060.DataSource = dt.Copy
                    cmb027MSR010C060.DataSource = dt.Copy
                    cmb031MSR010C060.DataSource = dt.Copy
                    cmb035MSR010C060.DataSource = dt.Copy
                    cmb039MSR010C060.DataSource = dt.Copy
                    ' Disposing here, still inside Using, releases the fetched table before the
                    ' connection closes. The ten copies remain bound to their combos.
                    dt.Dispose()
                    dt = Nothing
                End Using
            Finally
                ' This runs on both success and failure. It only drops the references and does not
                ' dispose anything.
                cmbcom = Nothing
                ' If an exception left the variable holding a table, this clears the reference
                ' without disposing that table. On the normal path the variable is already Nothing
                ' by this point.
                dt = Nothing
            End Try

            'コントロールの初期化
            Call setControl(Me, MSR000C010.ENUM_SET_CONTROL.ENUM_LOAD)

            'フォーカス設定
            Call setFocus()

        Catch ex As Exception
            ' Exceptions from every step in the outer Try end here, including one rethrown by
            ' setFocus. They are passed to the top-level frmBase's ErrorProc, with True passed as
            ' given. The handler does not rethrow, so Load returns normally with the tab set up
            ' only as far as it got. For example, a failed item-code read leaves the yes/no combos
            ' filled and skips setControl and setFocus.
            CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' フォーカスセット処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub setFocus()
        ' The start log is outside the Try, so a failing cast of TopLevelControl propagates
        ' straight to the caller. When setFocus is called from the Load handler, that caller's
        ' Catch handles it.
        CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "setFocus", "フォーカス設定 START")

        ' The tab page has to be made current before the checkbox is selected. Control.Select does
        ' nothing on a control that cannot be selected, and a control on a tab page that is not
        ' shown is not visible, so selecting first would leave focus where it was.
        Try
            '//対象のタブへセット
            tab001MSR000C020.SelectedTab = tpg001MSR010C060

            '//先頭コントロールへセット
            chk002MSR010C060.Select()
        Catch ex As Exception
            ' A bare Throw rethrows the same exception with its original stack trace. The caller's
            ' handler therefore sees where the failure actually happened, not this line. The Catch
            ' does nothing else.
            Throw
        End Try
    End Sub

#End Region

End Class
