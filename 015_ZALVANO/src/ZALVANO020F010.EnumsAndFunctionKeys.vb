' Defines the form's constants, enums and small key structures, and handles the return-reminder
' preparation tab, the function keys and the data handed back by child forms. UpdPrepare walks the
' rows of the preparation grid that are checked and not yet processed, all inside one transaction.
' For each row it reloads the lend record with a lock and rejects it when any of several rules
' fails. Otherwise it writes an expected return date built by GetExpectBackDt from the option
' buttons on the tab. rcvData branches on the key of the returning child form to merge, re-sort or
' refresh the three grid tables. Those tables are pdtReturn, pdtBack and pdtPrepare, which the
' form shares with its other methods.
Imports TELREMEX
Imports TELREMEX.clsConst

Partial Public Class ZALVANO020F010
    Inherits ZALVANO000F010

#Region "定数"
    ''' <summary>
    ''' rcvData compares de.Key against these form keys to decide how to handle the data a child
    ''' form returns, so each value must equal the key that child form reports.
    ''' </summary>
    Private Const CST_BRIVIVEL020F010 As String = "BRIVIVEL020F010"		'貸出返却一覧
    Private Const CST_BRIVIVEL080F010 As String = "BRIVIVEL080F010"		'貸出返却

    Private Const CST_ZALVANO020F020 As String = "ZALVANO020F020" '返却督促一覧　サマリー退院一覧「＜＜汎用選択に」参照
    Private Const CST_ZALVANO010F100 As String = "ZALVANO010F100"

#End Region
#Region "列挙体定義"

    ''' <summary>
    ''' Members count up from 1, so SummaryMaker is 10, InspectDoctor001 is 11 and InspectDoctor040
    ''' is 50. Inserting a member before the end renumbers every later member up to
    ''' InspectDoctor040.
    ''' </summary>
    Public Enum Enum_ReturnOrder
        MainChRepresentativeDoctor_UnitCh = 1
        MainChRepresentativeDoctor_UnitDoctor
        MainChDept
        MainChMainWard
        NoDemand
        EachChRepresentativeDoctor_UnitCh
        EachChRepresentativeDoctor_UnitDoctor
        EachDept
        EachChMainWard
        SummaryMaker
        InspectDoctor001
        InspectDoctor002
        InspectDoctor003
        InspectDoctor004
        InspectDoctor005
        InspectDoctor006
        InspectDoctor007
        InspectDoctor008
        InspectDoctor009
        InspectDoctor010
        InspectDoctor011
        InspectDoctor012
        InspectDoctor013
        InspectDoctor014
        InspectDoctor015
        InspectDoctor016
        InspectDoctor017
        InspectDoctor018
        InspectDoctor019
        InspectDoctor020
        InspectDoctor021
        InspectDoctor022
        InspectDoctor023
        InspectDoctor024
        InspectDoctor025
        InspectDoctor026
        InspectDoctor027
        InspectDoctor028
        InspectDoctor029
        InspectDoctor030
        InspectDoctor031
        InspectDoctor032
        InspectDoctor033
        InspectDoctor034
        InspectDoctor035
        InspectDoctor036
        InspectDoctor037
        InspectDoctor038
        InspectDoctor039
        InspectDoctor040
        ''' <summary>
        ''' Period_No is pinned to 100, so it keeps its value when members are added above it, as
        ''' long as fewer than 49 more are added.
        ''' </summary>
        Period_No = 100                         ' 期間別件数（FROM_INTERVAL～TO_INTERVAL）
    End Enum

    ''' <summary>
    ''' Members are numbered 1 to 4, so the default value 0 of an unset variable of this type
    ''' matches none of them.
    ''' </summary>
    Public Enum Enum_BackOrder
        BorrowerDiv = 1
        Borrower
        LendLct
        NoDemand
    End Enum

    ''' <summary>
    ''' Both is 0, so it is the value of an unset field of this type, for example in a PrtCtlInfo
    ''' made without its constructor.
    ''' </summary>
    Private Enum Enum_PrtCtlDspMode
        Both = 0
        Report
        Excel
    End Enum

    ''' <summary>
    ''' Members start at 1, so an unset variable of this type (value 0) matches no member.
    ''' </summary>
    Private Enum Enum_SearchModeBack
        FromMSR = 1
        FromSearchBtn
        FromNumber
        FromDetail
    End Enum

    ''' <summary>
    ''' LeftDay is 0, so an unset variable of this type reads as LeftDay.
    ''' </summary>
    Private Enum Enum_LblTitle_LimitDay_DspMode
        LeftDay = 0
        EndDay
    End Enum

#End Region

#Region "構造体定義"
    ''' <summary> ソートキー項目定義構造体 </summary>
    Private Structure SortKeyItem
        ''' <summary>
        ''' Both the display order and the code are kept as strings, so ordering by Item_DspOrder
        ''' compares text, not numbers.
        ''' </summary>
        Dim Item_DspOrder As String
        Dim Item_Cd As String

        Public Sub New(ByVal pDspOrder As String, ByVal pCd As String)
            Item_DspOrder = pDspOrder
            Item_Cd = pCd
        End Sub
    End Structure

    ''' <summary> プリント項目コントロール定義構造体 </summary>
    Private Structure PrtCtlInfo
        Dim CtlNm As String
        Dim CtlDsp As Enum_PrtCtlDspMode

        Public Sub New(ByVal pCtlNm As String, ByVal pDspMode As Enum_PrtCtlDspMode)
            CtlNm = pCtlNm
            CtlDsp = pDspMode
        End Sub
    End Structure

    ''' <summary> 貸出項目キー項目定義構造体 </summary>
    Private Structure LendItmKeys
        Dim PatientNo As String
        Dim HspHistoryNo As Integer
        Dim ChNo As Integer
        Dim LendItemCd As Enum_Lenditem

        ''' <summary>
        ''' Every argument arrives as a string and is converted with CType. A non-numeric history or
        ''' chapter number throws InvalidCastException. A numeric item code such as "3" becomes the
        ''' enum member with value 3, even when no member has that value.
        ''' </summary>
        Public Sub New(ByVal pPatientNo As String, ByVal pHspHistoryNo As String, ByVal pChNo As String, ByVal pLendItemCd As String)
            PatientNo = pPatientNo
            HspHistoryNo = CType(pHspHistoryNo, Integer)
            ChNo = CType(pChNo, Integer)
            LendItemCd = CType(pLendItemCd, Enum_Lenditem)
        End Sub
    End Structure

    ''' <summary> 管理ステータス情報 </summary>
    Private Structure MngStatusInfo
        ''' <summary>
        ''' Pairs a status code with its short name; both are stored exactly as given.
        ''' </summary>
        Dim StatusCd As String
        Dim StatusRnm1 As String

        Public Sub New(ByVal pCd As String, ByVal pRnm1 As String)
            StatusCd = pCd
            StatusRnm1 = pRnm1
        End Sub
    End Structure
#End Region

#Region "返却督促準備（UpdPrepare）"
    ''' <summary>
    ''' 返却督促準備を更新する
    ''' </summary>
    ''' <returns>成否</returns>
    ''' <remarks>返却督促準備です。</remarks>
    Private Function UpdPrepare() As Boolean

        ' Returns True only after the commit and rebind succeed. A SqlException is reported
        ' through ErrorProc and leaves False; any other exception is rethrown.
        log(clsSysMst.logLevel.DBG, "UpdPrepare", "（返却督促準備）返却督促準備更新 Start")

        ' Declared outside the Try so that the Finally block can clear it however the method
        ' exits.
        Dim udtRtnMLT_LEND As BRIVIVEL.datLORRIRIA_LEND	'更新データ
        ' Holds the row count of the latest updExpectBack call only; it is overwritten for each
        ' processed row.
        Dim intUpdCount As Integer = 0		 'Updateカウント
        Dim ret As Boolean = False

        Try
            Dim strExpCritKind As String		'理由

            Dim drTarget As DataRow					'選択行のデータ
            Dim exptBackDt As String				'返却予定日

            '1.貸出情報再取得

            '更新データ取得
            Using cDB As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                With cDB

                    ' The table is taken straight from the grid, so flag and date changes made in
                    ' the loop show in the grid and in the shared pdtPrepare field.
                    pdtPrepare = dgv156ZALVANO020F010.DataSource
                    Try

                        ' A single transaction covers every row. An exception in any row rolls
                        ' back the updates already made for earlier rows in this run.
                        .ctlTran(clsDB.Enum_TranMode.Begin, False)

                        'データ更新
                        For Each drTarget In pdtPrepare.Rows

                            ' UPDFLG "0" marks a row not yet handled. It becomes "1" on success
                            ' and "9" on rejection, so running the method again skips rows that
                            ' were already saved or rejected.
                            If drTarget("SELECTED").ToString = "1" _
                                AndAlso drTarget("UPDFLG").ToString = "0" Then

                                '貸出情報取得
                                exptBackDt = GetExpectBackDt(drTarget("LASTLEFTHSP_DT").ToString(), drTarget("ISSUE_DT").ToString())
                                ' The record is reloaded by its five key columns inside the
                                ' transaction. When no record is found, the row is reported as
                                ' E0015 and skipped.
                                udtRtnMLT_LEND = cliLORRIRIA_LEND.getDataFromPrimaryKeyLock(cDB,
                                                                                    drTarget("PATIENT_NO").ToString(),
                                                                                    drTarget("HSP_HISTORY_NO").ToString(),
                                                                                    drTarget("CH_NO").ToString(),
                                                                                    drTarget("LENDITEM_CD").ToString(),
                                                                                    drTarget("LENDSERIAL_NO").ToString())

                                If udtRtnMLT_LEND Is Nothing Then
                                    addZALVANO_ErrList("E0015", drTarget("PATIENT_NO").ToString(),
                                                   drTarget("HSP_HISTORY_NO").ToString(),
                                                   drTarget("CH_NO").ToString(),
                                                   drTarget("LENDITEM_CD").ToString(),
                                                   New String() {"貸出情報", Nothing})
                                    drTarget("UPDFLG") = "9"
                                    Continue For
                                Else
                                    '値取得
                                    strExpCritKind = String.Empty
                                    ' The purpose's FIXED_CD must be "1" for the row to go on. An
                                    ' unknown purpose code leaves strExpCritKind empty, so the
                                    ' check below rejects the row with E0012.
                                    If phtLendAim.Contains(udtRtnMLT_LEND.LENDAIM_CD) Then
                                        strExpCritKind = CType(phtLendAim(udtRtnMLT_LEND.LENDAIM_CD), BRIVIVEL.datMTM_LENDAIM).FIXED_CD
                                    End If
                                End If

                                '返却予定の取消のチェック
                                If Not strExpCritKind = "1" Then
                                    '「再入院」以外の貸出目的が設定されている場合
                                    addZALVANO_ErrList("E0012", drTarget("PATIENT_NO").ToString(),
                                                   drTarget("HSP_HISTORY_NO").ToString(),
                                                   drTarget("CH_NO").ToString(),
                                                   drTarget("LENDITEM_CD").ToString(),
                                                   New String() {"「再入院」以外の貸出目的が設定", Nothing})
                                    ' Every rejection follows the same pattern: add an error entry
                                    ' with the row's four key values, set UPDFLG to "9", and move
                                    ' to the next row without touching the record.
                                    drTarget("UPDFLG") = "9"
                                    Continue For
                                End If

                                ' A record that already has an expected return date, or already
                                ' has a return date, is rejected. An existing date is therefore
                                ' never overwritten here.
                                If Not String.IsNullOrEmpty(udtRtnMLT_LEND.EXPECTBACK_DT) Then
                                    '返却予定日が設定されています。
                                    addZALVANO_ErrList("E0012", drTarget("PATIENT_NO").ToString(),
                                                   drTarget("HSP_HISTORY_NO").ToString(),
                                                   drTarget("CH_NO").ToString(),
                                                   drTarget("LENDITEM_CD").ToString(),
                                                   New String() {"返却予定日が設定", Nothing})
                                    drTarget("UPDFLG") = "9"
                                    Continue For
                                End If

                                If Not String.IsNullOrEmpty(udtRtnMLT_LEND.BACK_DT) Then
                                    '返却されています。
                                    addZALVANO_ErrList("E0012", drTarget("PATIENT_NO").ToString(),
                                                          drTarget("HSP_HISTORY_NO").ToString(),
                                                          drTarget("CH_NO").ToString(),
                                                         drTarget("LENDITEM_CD").ToString(),
                                                         New String() {"返却", Nothing})
                                    drTarget("UPDFLG") = "9"
                                    Continue For
                                End If

                                '最終退院日よりも貸出日が未来の場合
                                If drTarget("LASTLEFTHSP_DT").ToString < udtRtnMLT_LEND.ISSUE_DT Then
                                    ' Reached when LASTLEFTHSP_DT sorts below ISSUE_DT. Both are
                                    ' compared as strings, so the test follows date order only
                                    ' when both use the same fixed-width, year-first format.
                                    addZALVANO_ErrList("E0003", drTarget("PATIENT_NO").ToString(),
                                                      drTarget("HSP_HISTORY_NO").ToString(),
                                                      drTarget("CH_NO").ToString(),
                                                      drTarget("LENDITEM_CD").ToString(),
                                                      New String() {"貸出日＞最終退院日の", "返却督促準備", Nothing})

                                    drTarget("UPDFLG") = "9"

                                    Continue For
                                End If


                                '2.更新処理
                                udtRtnMLT_LEND.EXPECTBACK_DT = exptBackDt				'返却予定日
                                ' Only these two fields change on the locked record before
                                ' updExpectBack writes it back.
                                udtRtnMLT_LEND.LASTUPDUSER_CD = _userID	'更新者コード
                                '3.貸出返却(T_LEND)更新
                                intUpdCount = cliLORRIRIA_LEND.updExpectBack(cDB, udtRtnMLT_LEND)	'返却督促を更新

                                ' Zero affected rows is reported the same way as a missing record
                                ' (E0015). The grid's EXPECTBACK_DT is then left unchanged.
                                If intUpdCount = 0 Then
                                    addZALVANO_ErrList("E0015", drTarget("PATIENT_NO").ToString(),
                                                           drTarget("HSP_HISTORY_NO").ToString(),
                                                           drTarget("CH_NO").ToString(),
                                                           drTarget("LENDITEM_CD").ToString(),
                                                           New String() {"貸出情報", Nothing})
                                    drTarget("UPDFLG") = "9"
                                    Continue For
                                Else
                                    'リストの更新
                                    drTarget("EXPECTBACK_DT") = exptBackDt
                                    drTarget("UPDFLG") = "1"
                                End If
                            End If
                        Next

                        ' The commit runs even when some rows were rejected, because rejected rows
                        ' only received error entries and flag "9". The saved rows therefore
                        ' persist together.
                        .ctlTran(clsDB.Enum_TranMode.Commit, False)

                        ''エラーが存在する場合はエラー一覧へ画面を推移させる
                        pdtPrepare.AcceptChanges()

                        ' The error list is checked only after the commit, so opening the error
                        ' form does not undo rows that were saved.
                        If getZALVANO_ErrCount() > 0 Then
                            nextZALVANO_ErrForm(True)
                        End If

                        'バインド
                        dgv156ZALVANO020F010.DataSource = pdtPrepare

                        ' Reached only when the loop, commit and rebind all complete without an
                        ' exception.
                        ret = True

                    Catch ex As SqlClient.SqlException
                        ' The rollback runs only if the transaction is still open. RejectChanges
                        ' then restores every UPDFLG and EXPECTBACK_DT edited in this run, so the
                        ' grid matches the rolled-back database.
                        If .statTran Then .ctlTran(clsDB.Enum_TranMode.RollBack, False)
                        pdtPrepare.RejectChanges()
                        Call ErrorProc(ex, True)
                        backZALVANO_Err()
                    Catch ex As Exception
                        If .statTran Then .ctlTran(clsDB.Enum_TranMode.RollBack, False)
                        pdtPrepare.RejectChanges()
                        backZALVANO_Err()
                        Throw
                    End Try

                End With
            End Using
        Catch ex As Exception
            Throw
        Finally
            ' Clears the reference on every exit path, including rethrown exceptions.
            udtRtnMLT_LEND = Nothing
        End Try

        Return ret

    End Function
#End Region

#Region "返却予定日の取得(GetExpectBackDt)"

    ''' <summary>
    ''' The checked option button decides the date. For example, with the period option and 14 in
    ''' nud160, the result is LastLeftHspDt plus 14 days, formatted yyyy/MM/dd.
    ''' </summary>
    Private Function GetExpectBackDt(ByVal LastLeftHspDt As String, ByVal IssueDt As String) As String
        log(clsSysMst.logLevel.DBG, "GetExpectBackDt", "（返却督促準備）返却予定日の取得 Start")
        Dim rtn As String = String.Empty
        Try
            Select Case True
                Case rdo159ZALVANO020F010.Checked	'期間指定
                    ' CInt and CDate throw on non-numeric or unparsable text. Because UpdPrepare
                    ' calls this inside its transaction, such an error rolls back the whole run.
                    rtn = DateAdd(DateInterval.Day, CInt(nud160ZALVANO020F010.Text), CDate(LastLeftHspDt)).ToString("yyyy/MM/dd")

                Case rdo162ZALVANO020F010.Checked	'なし
                    ' The date control's text is returned as shown, without being reformatted to
                    ' yyyy/MM/dd.
                    rtn = dte163ZALVANO020F010.Text

                Case rdo164ZALVANO020F010.Checked	'自動
                    ' The automatic option counts from the issue date instead. A value of 30 gives
                    ' IssueDt plus 30 days.
                    rtn = DateAdd(DateInterval.Day, CInt(nud165ZALVANO020F010.Text), CDate(IssueDt)).ToString("yyyy/MM/dd")

                ' With no option checked the result stays String.Empty, and UpdPrepare stores that
                ' as the expected return date.
                Case Else
            End Select

        Catch ex As Exception
            Throw
        End Try
        Return rtn
    End Function


#End Region

#Region "Ｆ７キー押下処理"
    ''' <summary>
    ''' Ｆ７キー押下処理を行う
    ''' </summary>
    Public Overrides Function F7KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, "F7KeyProc", "Ｆ７キー押下処理 Start")
        Try
            ' F7 runs the action of the current tab only when that tab's button is enabled. On any
            ' other tab it does nothing but still returns True.
            Select Case tab001ZALVANO020F010.SelectedTab.Name
                Case tpg083ZALVANO020F010.Name
                    If btn123ZALVANO020F010.Enabled Then
                        ExecUrgedBack()
                    End If
                Case tpg144ZALVANO020F010.Name
                    If btn168ZALVANO020F010.Enabled = True Then
                        ExecPrepare()
                    End If
            End Select

            Return True

        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "Ｆ１０キー押下処理"
    ''' <summary>
    ''' Ｆ１０キー押下処理を行う
    ''' </summary>
    Public Overrides Function F10KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, "F10KeyProc", "Ｆ１０キー押下処理 Start")
        Try
            With tab001ZALVANO020F010
                ' Steps to the next tab and wraps at the end. With three pages, index 2 goes back
                ' to 0.
                If .SelectedIndex < (.TabPages.Count - 1) Then
                    .SelectedIndex += 1
                Else
                    .SelectedIndex = 0
                End If

            End With

        Catch ex As Exception
            Throw
        End Try
        Return True
    End Function
#End Region

#Region "Ｆ１２キー押下処理"
    ''' <summary>
    ''' Ｆ１２キー押下処理を行う
    ''' </summary>
    Public Overrides Function F12KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, "F12KeyProc", "Ｆ１２キー押下処理 Start")
        Try
            ' F12 returns True only if EndProc completes; any exception from it is rethrown.
            EndProc()
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "Enterキー押下時処理"
    Public Overrides Function EnterProc() As Boolean
        log(clsSysMst.logLevel.DBG, "EnterProc", "Enterキー押下処理 Start")
        Try
            ' Enter in the number field first validates all child controls. If validation fails,
            ' it returns False without a lookup. Enter in any other control falls through to the
            ' base handler.
            If Me.ActiveControl.Equals(msk103ZALVANO020F010) Then
                If ValidateChildren() = False Then Return False
                GetDataBackFromNumber()
                Return True
            End If
        Catch ex As Exception
            Throw
        End Try
        Return MyBase.EnterProc()
    End Function
#End Region

#Region "子画面処理後の処理"
    ''' <summary>
    ''' 子画面処理後の処理を行う。
    ''' </summary>
    ''' <param name="ret">子画面の戻り状態</param>
    ''' <param name="de">子画面から返されたデータ</param>
    Public Overrides Sub rcvData(ByVal ret As Enum_FormReturn, ByVal de As DictionaryEntry)
        log(clsSysMst.logLevel.DBG, "rcvData", "子画面処理後の処理")
        Try
            ' Each case acts only when the child form returned OK. Every path, including Case
            ' Else, ends by calling the base rcvData.
            Select Case de.Key '戻り先フォームで分岐
                Case CST_ZALVANO020F020
                    '(返却督促一覧　サマリー退院一覧「＜＜汎用選択に」画面からの戻り)
                    '戻り状態で分岐
                    If ret = Enum_FormReturn.OK Then
                        Dim bSucceed As Boolean
                        'グリッドをクリアする前に、編集状態のセル（更新があるかもしれないセル）を確定させる
                        pdtBack = dgv120ZALVANO020F010.DataSource
                        If Not pdtBack Is Nothing Then
                            If ChkUpdated(dgv120ZALVANO020F010, c01120ZALVANO020F010.Name, True) Then
                                ClearDataBack()
                            End If
                        End If
                        Me.Cursor = Cursors.WaitCursor
                        Using dtRtn As DataTable = CType(de.Value, DataTable)

                            ' The returned table is checked first (True), then the merged one
                            ' (False). Merging and the summary cleanup run only when the first
                            ' check passes; otherwise the grid keeps its previous data.
                            bSucceed = ChkDspCount(dtRtn, True)
                            If bSucceed Then
                                pdtBack = MergeDataTable(pdtBack, dtRtn)
                                '集約されていないデータ（飾ってあるデータ）を削除する
                                DelSummaryData()
                                bSucceed = ChkDspCount(pdtBack, False)

                                pdtBack.AcceptChanges()
                                dgv120ZALVANO020F010.DataSource = pdtBack

                            End If
                        End Using

                        If Not CType(de.Value, DataTable) Is Nothing Then
                            CType(de.Value, DataTable).Dispose()
                        End If

                        ' DictionaryEntry is a structure passed ByVal, so this clears only the
                        ' local copy. The base rcvData call at the end receives that copy with
                        ' Value set to Nothing.
                        de.Value = Nothing

                        'フォーマット整形
                        SetFormatGridRow(dgv120ZALVANO020F010, htDgvColNmBack)
                        ' After a merge, the grid format, print button states and count labels are
                        ' refreshed from pdtBack.
                        SetControlPrintBack()
                        SetCount(pdtBack, lbl116ZALVANO020F010, lbl118ZALVANO020F010)

                        msk103ZALVANO020F010.Focus()
                    End If

                Case CST_BRIVIVEL080F010		 '戻り先フォームで分岐(「貸出返却画面」)

                    If ret = Enum_FormReturn.OK Then		'戻り状態で分岐
                        Me.Cursor = Cursors.WaitCursor

                        ' All three tables are re-read from their grids, because a lend item
                        ' changed in the child form may appear on any tab.
                        pdtReturn = dgv053ZALVANO020F010.DataSource
                        pdtBack = dgv120ZALVANO020F010.DataSource
                        pdtPrepare = dgv156ZALVANO020F010.DataSource

                        '戻り値:貸出項目キー	'データ更新
                        Dim changedReturn As Boolean = False	' 返却一覧タブの行が変更されたときTrue
                        Dim changedBack As Boolean = False		' 督促一覧タブの行が変更されたときTrue
                        Dim changedPrepare As Boolean = False	' 督促準備タブの行が変更されたときTrue
                        Dim udtRtnBRIVIVEL_LENDITM As List(Of BRIVIVEL.datLENDITM) = CType(de.Value, List(Of BRIVIVEL.datLENDITM))        '選択された貸出項目キーリスト
                        Dim udtLendItmKey As BRIVIVEL.datLENDITM
                        ' Each returned item key is applied to all three tables in turn. The
                        ' per-tab change flags are then handed to DelRowAfterUpdStatus for that
                        ' tab's cleanup.
                        For Each udtLendItmKey In udtRtnBRIVIVEL_LENDITM
                            '全タブのステータスを更新する
                            Me.UpdMngStatus(pdtReturn, udtLendItmKey, Me.tpg002ZALVANO020F010.Name, changedReturn)
                            Me.UpdMngStatus(pdtBack, udtLendItmKey, Me.tpg083ZALVANO020F010.Name, changedBack)
                            Me.UpdMngStatus(pdtPrepare, udtLendItmKey, Me.tpg144ZALVANO020F010.Name, changedPrepare)
                        Next

                        ' 返却・督促・督促準備一覧の有効行については、条件に合致しない行がある可能性がある。
                        ' 残った管理対象でないデータを削除する。

                        DelRowAfterUpdStatus(pdtReturn, tpg002ZALVANO020F010.Name, changedReturn)
                        DelRowAfterUpdStatus(pdtBack, tpg083ZALVANO020F010.Name, changedBack)
                        DelRowAfterUpdStatus(pdtPrepare, tpg144ZALVANO020F010.Name, changedPrepare)

                        ' Tables are rebound and reformatted only after every key has been applied
                        ' and the cleanup has run.
                        dgv053ZALVANO020F010.DataSource = pdtReturn
                        dgv120ZALVANO020F010.DataSource = pdtBack
                        dgv156ZALVANO020F010.DataSource = pdtPrepare

                        'フォーマット整形
                        SetFormatGridRow(dgv053ZALVANO020F010, htDgvColNmReturn)
                        SetFormatGridRow(dgv120ZALVANO020F010, htDgvColNmBack)
                        SetFormatGridRow(dgv156ZALVANO020F010, htDgvColNmPrepare)

                        Call SetCount(pdtReturn, lbl049ZALVANO020F010, lbl051ZALVANO020F010)
                        Call SetCount(pdtBack, lbl116ZALVANO020F010, lbl118ZALVANO020F010)
                        Call SetCount(pdtPrepare, lbl152ZALVANO020F010, lbl154ZALVANO020F010)

                        udtRtnBRIVIVEL_LENDITM = Nothing

                    End If

                Case CST_BRIVIVEL020F010		 '戻り先フォームで分岐(「貸出検索」)
                    If ret = Enum_FormReturn.OK Then		'戻り状態で分岐
                        Me.Cursor = Cursors.WaitCursor
                        ' Only the table of the selected tab is re-sorted. The returned value is
                        ' turned into a string and passed to that tab's sort-order builder.
                        Select Case CStr(tab001ZALVANO020F010.SelectedTab.Name)	'タブ切り替え
                            Case CStr(tpg002ZALVANO020F010.Name)		 '返却一覧タブ選択時

                                '返却一覧
                                pdtReturn = dgv053ZALVANO020F010.DataSource

                                '検索結果がCancelだった時はソートをしない
                                If Not pdtReturn Is Nothing Then
                                    'ソートの実行
                                    pdtReturn.DefaultView.Sort = GetSortOrderReturn(de.Value.ToString())

                                    ' DefaultView.Sort changes the display order only.
                                    ' AcceptChanges then commits any pending row edits, so a later
                                    ' RejectChanges such as UpdPrepare's can no longer undo them.
                                    pdtReturn.AcceptChanges()
                                    dgv053ZALVANO020F010.DataSource = pdtReturn

                                    'フォーマット整形
                                    SetFormatGridRow(dgv053ZALVANO020F010, htDgvColNmReturn)

                                    'ボタン使用不可制御
                                    SetControlPrintReturn()
                                End If

                            Case CStr(tpg083ZALVANO020F010.Name)		 '督促一覧タブ選択時
                                '督促一覧
                                pdtBack = dgv120ZALVANO020F010.DataSource

                                '検索結果がCancelだった時はソートをしない
                                If Not pdtBack Is Nothing Then

                                    ' A Nothing table, for example when the search was cancelled,
                                    ' skips sorting, formatting and button control.
                                    pdtBack.DefaultView.Sort = GetSortOrderBack(de.Value.ToString())

                                    pdtBack.AcceptChanges()
                                    dgv120ZALVANO020F010.DataSource = pdtBack

                                    'フォーマット整形
                                    SetFormatGridRow(dgv120ZALVANO020F010, htDgvColNmBack)
                                    '督促ボタン使用不可制御
                                    SetControlPrintBack()
                                End If

                            ' Case Else covers the preparation tab and any tab not matched above.
                            Case Else
                                '督促準備一覧
                                pdtPrepare = dgv156ZALVANO020F010.DataSource

                                '検索結果がCancelだった時はソートをしない
                                If Not pdtPrepare Is Nothing Then

                                    pdtPrepare.DefaultView.Sort = GetSortOrderPrepare(de.Value.ToString())

                                    pdtPrepare.AcceptChanges()
                                    dgv156ZALVANO020F010.DataSource = pdtPrepare

                                    'フォーマット整形
                                    SetFormatGridRow(dgv156ZALVANO020F010, htDgvColNmPrepare)
                                    '督促準備ボタン使用不可制御
                                    SetControlPrintPrepare()
                                End If
                        End Select

                    End If

                Case CST_ZALVANO010F100		 '戻り先フォームで分岐(「保留中画面」)
                    If ret = Enum_FormReturn.OK Then		 '戻り状態で分岐
                        Select Case CStr(tab001ZALVANO020F010.SelectedTab.Name)	 'タブ切り替え
                            ' On the reminder and preparation tabs, the first owned form with this
                            ' key's name is disposed and the update message I0006 is shown. On
                            ' other tabs nothing happens.
                            Case CStr(tpg083ZALVANO020F010.Name), CStr(tpg144ZALVANO020F010.Name)		'督促一覧、督促準備タブ選択時

                                '子画面を閉じる
                                For Each child As TELREMEX.frmBase In Me.OwnedForms
                                    If child.Name = CST_ZALVANO010F100 Then
                                        child.Dispose()
                                        Exit For
                                    End If
                                Next

                                showMsg("I0006", New String() {"更新", Nothing})

                            Case Else		 '上記以外

                        End Select

                    End If

                Case Else
                    Exit Select


            End Select
        Catch ex As Exception
            Throw
        Finally
            ' The cursor is reset on every path, including exceptions thrown by the branches
            ' above.
            Me.Cursor = Cursors.Default
        End Try

        ' Runs after any branch that completes normally. An exception leaves through Throw before
        ' this call is reached.
        MyBase.rcvData(ret, de)

    End Sub
#End Region

End Class
