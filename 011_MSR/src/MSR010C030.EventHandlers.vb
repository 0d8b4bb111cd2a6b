' Builds the detailed-search panel for one search target table, chosen by _SearchTableCd, and
' turns the checked criteria into a SQL statement. On load it picks the criteria groups for that
' target, fills every drop-down from fixed lists or code-master lookups, and removes the tab pages
' that do not apply to the target. The event handlers keep related inputs in step: a leave on a
' code text box fills its partner box, and checking any death criterion also checks
' chk002MSR010C030. getDetailSearchInfo walks the checked criteria, collects WHERE fragments per
' table and fills one of two fixed SELECT templates. Clear resets the criteria through the base
' class and puts the default death location back.
Imports TELREMEX
Imports BRIVIVEL

Partial Public Class MSR010C030
    Inherits MSR.MSR000C030

#Region "定数、変数定義"
    '検索対象テーブルコード
    '死亡時所在地コード

#End Region

#Region "初期処理"
    ''' <summary>
    ''' フォーム初期処理
    ''' </summary>
    Private Sub MSR010C030_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' The designer also raises Load, and neither frmBase nor the database is available there,
        ' so all work is skipped.
        If Me.DesignMode Then
            Exit Sub
        End If

        CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "MSR010C030_Load", "コントロールロード START")

        Try
            ' The criteria groups handed to setSearchList depend on the target. Disease passes
            ' groups 002 and 003, surgery passes 004 and 005, both also make one call with no
            ' argument, and any other target passes all five groups 001 to 005.
            Select Case _SearchTableCd
                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE
                    Call setSearchList()
                    Call setSearchList(Me.CONTROLS_002)
                    Call setSearchList(Me.CONTROLS_003)

                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE
                    Call setSearchList()
                    Call setSearchList(Me.CONTROLS_004)
                    Call setSearchList(Me.CONTROLS_005)

                Case Else
                    Call setSearchList(Me.CONTROLS_001)
                    Call setSearchList(Me.CONTROLS_002)
                    Call setSearchList(Me.CONTROLS_003)
                    Call setSearchList(Me.CONTROLS_004)
                    Call setSearchList(Me.CONTROLS_005)
            End Select


            Dim clsComboCom As New clsComboCom
            Dim Dt As DataTable = Nothing

            Try
                ' Every combo gets its own Dt.Copy(). Combos bound to the same DataTable in one
                ' BindingContext share a currency position, so choosing a value in one would move
                ' the others. The copies keep them independent, and the source table can then be
                ' disposed.
                Dt = clsConst.getNotMatch()
                cmb047MSR010C030.DataSource = Dt.Copy()
                cmb132MSR010C030.DataSource = Dt.Copy()
                cmb136MSR010C030.DataSource = Dt.Copy()
                cmb165MSR010C030.DataSource = Dt.Copy()
                cmb252MSR010C030.DataSource = Dt.Copy()
                Dt.Dispose()
                Dt = Nothing

                Dt = clsConst.getExist()
                cmb026MSR010C030.DataSource = Dt.Copy()
                cmb224MSR010C030.DataSource = Dt.Copy()
                Dt.Dispose()
                Dt = Nothing

                ' The True argument is passed through as is. The nine yes/no combos filled here
                ' each receive a separate copy, for the same reason as above.
                Dt = clsConst.getOnYseNo(True)
                cmb106MSR010C030.DataSource = Dt.Copy()
                cmb108MSR010C030.DataSource = Dt.Copy()
                cmb110MSR010C030.DataSource = Dt.Copy()
                cmb112MSR010C030.DataSource = Dt.Copy()
                cmb114MSR010C030.DataSource = Dt.Copy()
                cmb116MSR010C030.DataSource = Dt.Copy()
                cmb118MSR010C030.DataSource = Dt.Copy()
                cmb120MSR010C030.DataSource = Dt.Copy()
                cmb170MSR010C030.DataSource = Dt.Copy()

                Dt.Dispose()
                Dt = Nothing

                ' One clsDB connection is opened for all code-master lookups and released by
                ' Using, even when a lookup throws. Each lookup result is copied into its combo
                ' and then disposed.
                Using clsDB As New clsDB(clsSysMst.ctlConfigData, False)
                    Dt = clsComboCom.getCombo(clsDB, clsComboCom.Enum_ComboType.Enum_M_DeceaseLct)
                    cmb003MSR010C030.DataSource = Dt.Copy()
                    Dt.Dispose()
                    Dt = Nothing

                    Dt = clsComboCom.getCombo(clsDB, clsComboCom.Enum_ComboType.Enum_M_DeathDiv)
                    cmb020MSR010C030.DataSource = Dt.Copy()
                    Dt.Dispose()
                    Dt = Nothing

                    Dt = clsComboCom.getCombo(clsDB, clsComboCom.Enum_ComboType.Enum_M_PostperativeDeceaseDiv)
                    cmb023MSR010C030.DataSource = Dt.Copy()
                    Dt.Dispose()
                    Dt = Nothing

                    Dt = clsComboCom.getCombo(clsDB, clsComboCom.Enum_ComboType.Enum_M_DiseaseDiv)
                    cmb045MSR010C030.DataSource = Dt.Copy()
                    Dt.Dispose()
                    Dt = Nothing

                    Dt = clsComboCom.getCombo(clsDB, clsComboCom.Enum_ComboType.Enum_M_DiseaseOutcome)
                    cmb060MSR010C030.DataSource = Dt.Copy()
                    Dt.Dispose()
                    Dt = Nothing

                    Dt = clsComboCom.getCombo(clsDB, clsComboCom.Enum_ComboType.Enum_M_CnrRegStatus)
                    cmb123MSR010C030.DataSource = Dt.Copy()
                    Dt.Dispose()
                    Dt = Nothing

                    Dt = clsComboCom.getCombo(clsDB, clsComboCom.Enum_ComboType.Enum_M_OpeDiv)
                    cmb163MSR010C030.DataSource = Dt.Copy()
                    Dt.Dispose()
                    Dt = Nothing

                    Dt = clsComboCom.getCombo(clsDB, clsComboCom.Enum_ComboType.Enum_M_OpePlanEmrgency)
                    cmb167MSR010C030.DataSource = Dt.Copy()
                    Dt.Dispose()
                    Dt = Nothing

                    ' The management-mark list is built in memory by getManageMark. It sits inside
                    ' the Using block only so that it runs in this order, and it does not touch
                    ' clsDB.
                    Dt = Me.getManageMark()
                    cmb183MSR010C030.DataSource = Dt.Copy()
                    Dt.Dispose()
                    Dt = Nothing

                    Dt = clsComboCom.getCombo(clsDB, clsComboCom.Enum_ComboType.Enum_M_AsaPsGrp)
                    cmb218MSR010C030.DataSource = Dt.Copy()
                    Dt.Dispose()
                    Dt = Nothing

                    Dt = clsComboCom.getCombo(clsDB, clsComboCom.Enum_ComboType.Enum_M_Anesthesia)
                    cmb221MSR010C030.DataSource = Dt.Copy()
                    Dt.Dispose()
                    Dt = Nothing

                    Dt = clsComboCom.getCombo(clsDB, clsComboCom.Enum_ComboType.Enum_M_OpeDoctorDiv)
                    cmb235MSR010C030.DataSource = Dt.Copy()
                    Dt.Dispose()
                    Dt = Nothing

                    Dt = clsComboCom.getCombo(clsDB, clsComboCom.Enum_ComboType.Enum_X_Staff)
                    cmb239MSR010C030.DataSource = Dt.Copy()
                    Dt.Dispose()
                    Dt = Nothing

                    Dt = clsComboCom.getCombo(clsDB, clsComboCom.Enum_ComboType.Enum_M_OpeCnt)
                    cmb270MSR010C030.DataSource = Dt.Copy()
                    Dt.Dispose()
                    Dt = Nothing

                    Dt = clsComboCom.getCombo(clsDB, clsComboCom.Enum_ComboType.Enum_M_OpePartCnt)
                    cmb273MSR010C030.DataSource = Dt.Copy()
                    Dt.Dispose()
                    Dt = Nothing

                    Dt = clsComboCom.getCombo(clsDB, clsComboCom.Enum_ComboType.Enum_M_OpeAsstDiv)
                    cmb276MSR010C030.DataSource = Dt.Copy()
                    Dt.Dispose()
                    Dt = Nothing

                    Dt = clsComboCom.getCombo(clsDB, clsComboCom.Enum_ComboType.Enum_M_OpeAsstDiv2)
                    cmb279MSR010C030.DataSource = Dt.Copy()
                    Dt.Dispose()
                    Dt = Nothing
                End Using

            Finally
                ' This only drops the references. If a lookup throws part way through, the table
                ' in Dt at that moment is not disposed here, and the exception goes on to the
                ' outer Catch.
                clsComboCom = Nothing
                Dt = Nothing
            End Try

            'タブコントロールからタブページを削除して表示しない
            Dim TABCOM As System.Windows.Forms.TabControl = Me.tab001MSR000C020

            ' Tab pages are removed only for the disease and surgery targets. Every other target
            ' keeps all pages. This runs before setControl, so only the remaining pages are
            ' formatted.
            Select Case _SearchTableCd
                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE
                    '病名タブを除いてすべて削除
                    For Each TABPAGE As System.Windows.Forms.TabPage In TABCOM.TabPages
                        ' These two page names are the only ones kept for a disease search. Every
                        ' other page in tab001MSR000C020 is removed from the control.
                        Select Case TABPAGE.Name
                            Case "tpg043MSR010C030", "tpg121MSR010C030"
                                Continue For
                        End Select
                        TABCOM.TabPages.Remove(TABPAGE)
                    Next TABPAGE

                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE
                    '手術タブを除いてすべて削除
                    For Each TABPAGE As System.Windows.Forms.TabPage In TABCOM.TabPages
                        Select Case TABPAGE.Name
                            Case "tpg161MSR010C030", "tpg241MSR010C030"
                                Continue For
                        End Select
                        TABCOM.TabPages.Remove(TABPAGE)
                    Next TABPAGE
            End Select
            TABCOM = Nothing

            'コントロールの表示形式の設定
            Call setControl(Me, ENUM_SET_CONTROL.ENUM_LOAD)

            'コードマスタの設定
            If _SearchTableCd = clsMSRCOMMON.Enum_Tbl_CD.cELSE Then

                ' DeathLctCd is read only for the LORRIRIA_BASE target. For other targets it stays
                ' Nothing, and Clear then sets no default location.
                DeathLctCd = clsMSRCOMMON.getDeathLctCd()
                '死亡時所在地のデフォルト値設定
                If DeathLctCd IsNot Nothing Then
                    cmb003MSR010C030.SelectedValue = DeathLctCd
                End If

            End If

        Catch ex As Exception
            'キャッチした例外の処理
            CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "スタッフマスタ検索押下処理"
    ''' <summary>
    ''' スタッフマスタ検索押下処理
    ''' </summary>
    Private Sub btnStaff_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn238MSR010C030.Click
        ' A failure here goes to ErrorProc and is not thrown on to the caller.
        CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "btnStaff_Click", "職員ボタンクリック START")

        Try
            ' sender.name is read late-bound. StaffFormProc runs only when the sender is the staff
            ' button, and the staff combo cmb239MSR010C030 is passed as its target.
            Dim senderName As Object = sender.name
            If senderName = btn238MSR010C030.Name Then
                StaffFormProc(cmb239MSR010C030)
            End If

        Catch ex As Exception
            CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "テキストリーブ処理 西暦→和暦変換"
    ''' <summary>
    ''' テキストリーブ処理 西暦→和暦変換
    ''' </summary>
    Private Sub txt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    txt049MSR010C030.Leave, txt172MSR010C030.Leave, _
    txt243MSR010C030.Leave
        CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "txt_Leave", "テキストリーブ処理 START")
        Try
            Dim senderName As Object = sender.name
            ' Each source box is tied to one target box and one code kind: txt049 to txt051 as
            ' ICD10, txt172 to txt174 as ICD9CM, and txt243 to txt245 as ICD10. The text the user
            ' left in the source box is passed along with them.
            If senderName = txt049MSR010C030.Name Then
                Call setLeaveText(txt051MSR010C030, ENUM_LEAVE_TEXT.ICD10, sender.text)

            ElseIf senderName = txt172MSR010C030.Name Then
                Call setLeaveText(txt174MSR010C030, ENUM_LEAVE_TEXT.ICD9CM, sender.text)

            ElseIf senderName = txt243MSR010C030.Name Then
                Call setLeaveText(txt245MSR010C030, ENUM_LEAVE_TEXT.ICD10, sender.text)

            End If

        Catch ex As Exception
            CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "死亡チェック時"
    ''' <summary>
    ''' 死亡チェック時
    ''' </summary>
    Private Sub chkDeath_CheckedChanged( _
    ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles chk036MSR010C030.CheckedChanged, chk005MSR010C030.CheckedChanged, _
            chk022MSR010C030.CheckedChanged, chk019MSR010C030.CheckedChanged, _
            chk009MSR010C030.CheckedChanged, chk025MSR010C030.CheckedChanged, _
            chk032MSR010C030.CheckedChanged, chk028MSR010C030.CheckedChanged, _
            chk039MSR010C030.CheckedChanged
        CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "chkDeath_CheckedChanged", "死亡タブチェック処理 START")
        Try
            ' While EventCancel is set, programmatic changes to these check boxes do not cascade
            ' into chk002MSR010C030.
            If EventCancel Then
                Exit Sub
            End If

            ' Checking any of the nine death criteria forces the parent box chk002MSR010C030 on.
            ' Unchecking one never turns the parent off. chk002 is not in this handler's Handles
            ' list, so setting it here does not re-enter this method.
            If CType(sender, CheckBox).Checked AndAlso _
               chk002MSR010C030.Checked = False Then
                chk002MSR010C030.Checked = True
            End If

        Catch ex As Exception
            CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "詳細検索情報の取得 テーブル設定"

    ''' <summary>
    ''' 詳細検索情報の取得
    ''' </summary>
    Public Overridable Function getDetailSearchInfo() As clsMSRSearchOut
        CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.NRM, "getDetailSearchInfo", "詳細検索処理 START")

        Dim ResultSearch As clsMSRSearchOut = Nothing

        Try
            ' ResultSearch is passed through each ExecuteFunction call, and the call's return
            ' value is kept. This lets each checked criterion add its table codes and DbParam
            ' entries to the same object.
            ResultSearch = New clsMSRSearchOut()

            ' Criteria are visited group by group, in SearchControls order. A criterion counts
            ' only when findControl resolves its check box and that box is checked. If no box can
            ' be found, the criterion is skipped without an error.
            For Index As Integer = 0 To SearchControls.Count - 1
                For Each SearchControl As clsMSRSearchInp In SearchControls(Index)
                    Dim CheckBox As Control = findControl(SearchControl.CheckBoxControl)
                    If CheckBox IsNot Nothing AndAlso CType(CheckBox, BT_CheckBox).Checked Then
                        ResultSearch = ExecuteFunction(SearchControl, ResultSearch)
                    End If
                Next
            Next

            Dim WhereSub As String = Nothing
            Dim Where As String = Nothing
            Dim SearchMst(2) As String

            Try
                ' Where is reset for each table, so the fragments of one table never leak into
                ' another. Where starts as Nothing, so the first &= produces just CST_SQL_AND
                ' followed by the fragment.
                For Each TableCd As clsMSRCOMMON.Enum_Tbl_CD In ResultSearch.TableList
                    Where = Nothing
                    For Each DbParam As clsMSRSearchOut.clsDbParam In ResultSearch.DbParam
                        ' DbParam entries with a Nothing Where still belong to ResultSearch but
                        ' add no condition. A table whose entries all lack a Where is skipped by
                        ' the check below.
                        If DbParam.TableCd = TableCd AndAlso DbParam.Where IsNot Nothing Then
                            Where &= CST_SQL_AND & DbParam.Where
                        End If
                    Next

                    If Where IsNot Nothing Then
                        Select Case TableCd
                            Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE
                                ' Conditions on the main disease or surgery table go into
                                ' SearchMst(2). That string fills placeholder {1}, after the
                                ' USER_CD and SEARCH_NO filters, so each condition keeps its
                                ' leading CST_SQL_AND.
                                SearchMst(2) &= Where
                            Case Else
                                Select Case TableCd
                                    Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE_DOCTOR
                                        ' The surgeon conditions are applied inside a DISTINCT
                                        ' subquery on the four surgery key columns. This way a
                                        ' surgery that matches several doctor rows still joins
                                        ' exactly once and is not repeated in the result. The join
                                        ' refers to LORRIRIA_OPE, so it fits the surgery template.
                                        WhereSub = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO,CH_NO,OPE_SERIAL_NO " & _
                                                       " FROM LORRIRIA_OPE_DOCTOR " & _
                                                       "WHERE {0}) AS OPE_DOCTOR" & _
                                                       "	 ON LORRIRIA_OPE.PATIENT_NO     = OPE_DOCTOR.PATIENT_NO" & _
                                                       "	AND LORRIRIA_OPE.HSP_HISTORY_NO = OPE_DOCTOR.HSP_HISTORY_NO" & _
                                                       "	AND LORRIRIA_OPE.CH_NO          = OPE_DOCTOR.CH_NO" & _
                                                       "	AND LORRIRIA_OPE.OPE_SERIAL_NO  = OPE_DOCTOR.OPE_SERIAL_NO"

                                    Case Else
                                        WhereSub = Nothing
                                End Select
                                ' SearchMst(1) fills placeholder {0}, the join position. The
                                ' leading separator is cut down to its last character, by skipping
                                ' the first CST_SQL_AND.Length - 1 characters, before the
                                ' conditions go into the subquery's WHERE {0}.
                                SearchMst(1) &= String.Format(WhereSub, Where.Substring(CST_SQL_AND.Length - 1))
                        End Select
                    End If
                Next

                'SQL文の設定
                Select Case _SearchTableCd
                    ' Both templates start from MTT_SEARCH_RESULT, so the detail search can only
                    ' narrow rows already stored for @USER_CD and @SEARCH_NO. No values for these
                    ' parameters are set in this method. Each template returns the three key
                    ' columns plus its own serial number under the alias SERIAL_NO.
                    Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE
                        SearchMst(0) = "SELECT" & _
                                       " LORRIRIA_DISEASE.PATIENT_NO" & _
                                       ",LORRIRIA_DISEASE.HSP_HISTORY_NO" & _
                                       ",LORRIRIA_DISEASE.CH_NO" & _
                                       ",LORRIRIA_DISEASE.DISEASE_SERIAL_NO AS SERIAL_NO" & _
                                       " FROM MTT_SEARCH_RESULT s" & _
                                       "      INNER JOIN LORRIRIA_DISEASE ON s.PATIENT_NO         = LORRIRIA_DISEASE.PATIENT_NO" & _
                                       "                            AND s.HSP_HISTORY_NO     = LORRIRIA_DISEASE.HSP_HISTORY_NO" & _
                                       "                            AND s.CH_NO              = LORRIRIA_DISEASE.CH_NO" & _
                                       " {0}" & _
                                       " WHERE s.USER_CD   = @USER_CD" & _
                                       "   AND s.SEARCH_NO = @SEARCH_NO" & _
                                       " {1}"

                    Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE
                        SearchMst(0) = "SELECT" & _
                                       " LORRIRIA_OPE.PATIENT_NO" & _
                                       ",LORRIRIA_OPE.HSP_HISTORY_NO" & _
                                       ",LORRIRIA_OPE.CH_NO" & _
                                       ",LORRIRIA_OPE.OPE_SERIAL_NO AS SERIAL_NO" & _
                                       " FROM MTT_SEARCH_RESULT s" & _
                                       "      INNER JOIN LORRIRIA_OPE     ON s.PATIENT_NO         = LORRIRIA_OPE.PATIENT_NO" & _
                                       "                            AND s.HSP_HISTORY_NO     = LORRIRIA_OPE.HSP_HISTORY_NO" & _
                                       "                            AND s.CH_NO              = LORRIRIA_OPE.CH_NO" & _
                                       " {0}" & _
                                       " WHERE s.USER_CD   = @USER_CD" & _
                                       "   AND s.SEARCH_NO = @SEARCH_NO" & _
                                       " {1}"
                End Select

                ' SearchMst(0) is set only for the LORRIRIA_DISEASE and LORRIRIA_OPE targets. Empty slots 1
                ' and 2 format as empty text. For example, with no conditions the result is the
                ' bare join, filtered only by @USER_CD and @SEARCH_NO.
                ResultSearch.Sql = String.Format(SearchMst(0), SearchMst(1), SearchMst(2))
                ' The built SQL is written to debug output only when a debugger is attached.
                If Debugger.IsAttached Then
                    Debug.Print(ResultSearch.Sql)
                End If

            Catch ex As Exception
                Throw

            Finally
                WhereSub = Nothing
                Where = Nothing
                SearchMst = Nothing

            End Try

            ' The Finally that follows sets the local to Nothing, but the return value has already
            ' been taken, so the caller still gets the built object. Any exception is thrown on to
            ' the caller, and there is no ErrorProc here.
            Return ResultSearch

        Catch ex As Exception
            Throw

        Finally
            ResultSearch = Nothing

        End Try

    End Function

#End Region

#Region "管理マークマスタデータセット"
    ''' <summary>
    ''' Builds the two-row list for the management-mark combo without going to the database.
    ''' </summary>
    Private Function getManageMark() As DataTable
        Dim Dt As DataTable = Nothing
        Dim Dr As DataRow = Nothing

        Try
            Dt = New DataTable
            With Dt
                ' Both columns are added by name only, so they hold strings. CD is the value and
                ' NM the display text, matching the shape of the other combo sources.
                .Columns.Add("CD")
                .Columns.Add("NM")

                Dr = .NewRow()
                Dr(0) = "F"
                Dr(1) = "初期設定マスタ"
                .Rows.Add(Dr)
                Dr = .NewRow()
                Dr(0) = "U"
                Dr(1) = "ユーザ作成マスタ"
                .Rows.Add(Dr)

            End With

            ' Clearing Dt in Finally does not affect the table already returned. The caller copies
            ' it into cmb183MSR010C030 and then disposes it.
            Return Dt

        Catch ex As Exception
            Throw

        Finally
            Dt = Nothing
            Dr = Nothing

        End Try

    End Function
#End Region

#Region "検索条件初期化処理"
    ''' <summary>
    ''' 検索条件初期化処理
    ''' </summary>
    Public Overrides Sub Clear(Optional ByVal Focus As Boolean = True)
        CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.NRM, "Clear", "検索条件をすべてクリア START")

        Try
            ' The base reset runs first, and the default death location is set after it, so the
            ' default is what is left in cmb003MSR010C030 when the method ends. If DeathLctCd is
            ' Nothing, nothing is selected there. Unlike the Load handler, exceptions are thrown
            ' on to the caller.
            MyBase.Clear(Focus)

            '死亡時所在地のデフォルト値設定
            If DeathLctCd IsNot Nothing Then
                cmb003MSR010C030.SelectedValue = DeathLctCd
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

End Class
