' Handles this screen's function keys and the results that child screens send back to it, and
' keeps the grid's bound DataTable in step with those results. F12 closes the screen with CANSEL
' and Shift+F12 closes it with BACK. Enter calls exeShownLMN010F060 when the grid is focused and
' has a current cell, and the child screen's results come back through rcvData, keyed by the
' CST_SHOW_* constants. A confirmed result deletes grid rows via setRecordDel or refreshes them
' via setMngitemUpd, then commits the table and runs setGridColor, setKensu and setSelRowValueLoad
' in that order. Every branch of rcvData disposes its child form and clears the field that held
' it.
Partial Public Class LSR010F060
    Inherits LSR000F020

#Region "定数"

    '''' <summary>
    '''' SQL用パラメータ区分
    '''' </summary>
    '''' <remarks></remarks>
    Private Enum Enum_SqlParam
        ''' <summary>
        ''' Numbering starts at 1, so sqlSelMain_All_Cnt takes the value 2 by implicit increment.
        ''' </summary>
        sqlSelMain_All = 1
        sqlSelMain_All_Cnt
    End Enum

#End Region

#Region "クラス内変数の宣言"

#End Region

#Region "子画面"

#End Region

#Region "メソッド"

    '******************************************************************************
    '機能：管理物情報の終了状況を更新する
    '引数：pPatient    : 患者番号
    '      pMngitem    : 管理物CD
    '      pSerial     : シリアル
    '      pMngStatus  : 管理物状況データセットクラス
    '       　　　　　　※NULLの場合は他テーブルより取得し比較する。
    '戻値：
    '備考：
    '******************************************************************************
    Private Sub setMngitemUpd(ByVal pPatient As String, _
                              ByVal pMngitem As String, _
                              ByVal pSerial As Integer, _
                              ByVal pMngStatus As BRIVIVEL.datLTM_MNGITEMMNGSTATUS_Kbn)

        log(TELREMEX.clsSysMst.logLevel.DBG, "setMngitemUpd", "管理物更新 START")

        ' Filled lazily at most once per call, so several grid rows sharing the same key reuse one
        ' lookup result instead of querying again.
        Dim cltDataTable As DataTable = Nothing
        Dim cltDataRow As DataRow

        Try

            '*** 参照処理と更新処理を分けて行う必要があります。

            For Each cltDataRow In CType(dgv001LSR010F060.DataSource, DataTable).Rows

                ' A row matches when its PATIENT_NO, MNGITEM_CD and SERIAL_NO all equal the
                ' arguments; every matching row is updated, not just the first.
                With cltDataRow

                    'イレギュラー対応_01234_20190821 修正 START ************************************************************************************
                    If .RowState = DataRowState.Deleted Then
                        ' Rows already marked Deleted by setRecordDel in the same rcvData pass
                        ' stay in Rows until AcceptChanges, and reading Item on them throws
                        ' DeletedRowInaccessibleException, so they must be skipped.
                        Continue For
                    End If
                    'イレギュラー対応_01234_20190821 修正  END  ************************************************************************************

                    If .Item("PATIENT_NO").ToString _
                        = pPatient AndAlso _
                        .Item("MNGITEM_CD").ToString _
                        = pMngitem AndAlso _
                        .Item("SERIAL_NO").ToString _
                        = pSerial Then

                        ' With a status object only the seven MNGSTATUS_* columns change and no
                        ' query runs; with Nothing, the whole row is rebuilt from the joined
                        ' database record, status included.
                        If Not pMngStatus Is Nothing Then
                            '管理物状況を状況テーブルより取得した場合
                            .Item("MNGSTATUS_CD") = pMngStatus.MNGSTATUS_CD
                            .Item("MNGSTATUS_NM") = pMngStatus.MNGSTATUS_NM
                            .Item("MNGSTATUS_RNM") = pMngStatus.MNGSTATUS_RNM
                            .Item("MNGSTATUS_DSPORDER") = cliCom.getDbInteger(pMngStatus.DSPORDER)
                            .Item("MNGSTATUS_COLOR_CD_R") = cliCom.getDbInteger(pMngStatus.COLOR_CD_R)
                            .Item("MNGSTATUS_COLOR_CD_G") = cliCom.getDbInteger(pMngStatus.COLOR_CD_G)
                            .Item("MNGSTATUS_COLOR_CD_B") = cliCom.getDbInteger(pMngStatus.COLOR_CD_B)
                        Else
                            '管理物状況は管理物情報の値とする場合

                            If cltDataTable Is Nothing Then
                                ' Only the first row of the result is read below, so this lookup
                                ' must return at least one row for the key; an empty table makes
                                ' Rows(0) throw, and the Catch rethrows it to the caller.
                                cltDataTable = cliLTI_MNGITEMINFO.getAllJoin_MngitemOneRec( _
                                                                      pPatient _
                                                                    , pMngitem _
                                                                    , pSerial _
                                                                    )
                            End If

                            ' Plain text columns go through ToString, so a DBNull source becomes
                            ' an empty string; numeric columns instead go through
                            ' cliCom.getDbInteger.
                            .Item("BYOREKI_NO") = CType(cltDataTable.Rows(0), DataRow).Item("BYOREKI_NO").ToString
                            .Item("MNGITEM_NM") = CType(cltDataTable.Rows(0), DataRow).Item("MNGITEM_NM").ToString
                            .Item("MNGITEM_RNM") = CType(cltDataTable.Rows(0), DataRow).Item("MNGITEM_RNM").ToString
                            .Item("MNG_DSPORDER") = cliCom.getDbInteger(CType(cltDataTable.Rows(0), DataRow).Item("MNGITEM_DSPORDER"))
                            .Item("MNG_COLOR_CD_R") = cliCom.getDbInteger(CType(cltDataTable.Rows(0), DataRow).Item("MNGITEM_COLOR_R"))
                            .Item("MNG_COLOR_CD_G") = cliCom.getDbInteger(CType(cltDataTable.Rows(0), DataRow).Item("MNGITEM_COLOR_G"))
                            .Item("MNG_COLOR_CD_B") = cliCom.getDbInteger(CType(cltDataTable.Rows(0), DataRow).Item("MNGITEM_COLOR_B"))

                            .Item("DIV1_CD") = CType(cltDataTable.Rows(0), DataRow).Item("DIV1_CD").ToString
                            .Item("DIV1_NM") = CType(cltDataTable.Rows(0), DataRow).Item("DIV1_NM").ToString
                            .Item("DIV1_RNM") = CType(cltDataTable.Rows(0), DataRow).Item("DIV1_RNM").ToString
                            .Item("DIV1_DSPORDER") = cliCom.getDbInteger(CType(cltDataTable.Rows(0), DataRow).Item("DIV1_DSPORDER"))
                            .Item("DIV2_CD") = CType(cltDataTable.Rows(0), DataRow).Item("DIV2_CD").ToString
                            .Item("DIV2_NM") = CType(cltDataTable.Rows(0), DataRow).Item("DIV2_NM").ToString
                            .Item("DIV2_RNM") = CType(cltDataTable.Rows(0), DataRow).Item("DIV2_RNM").ToString
                            .Item("DIV2_DSPORDER") = cliCom.getDbInteger(CType(cltDataTable.Rows(0), DataRow).Item("DIV2_DSPORDER"))
                            ' Dates are written through setDateObject with the yyyy/MM/dd format
                            ' rather than assigned directly like the text columns.
                            setDateObject(.Item("DATE1"), CType(cltDataTable.Rows(0), DataRow).Item("DATE1").ToString, "yyyy/MM/dd")
                            setDateObject(.Item("DATE2"), CType(cltDataTable.Rows(0), DataRow).Item("DATE2").ToString, "yyyy/MM/dd")
                            setDateObject(.Item("FIRSTRECEIVING_DT"), CType(cltDataTable.Rows(0), DataRow).Item("FIRSTRECEIVING_DT").ToString, "yyyy/MM/dd")
                            setDateObject(.Item("LASTRECEIVING_DT"), CType(cltDataTable.Rows(0), DataRow).Item("LASTRECEIVING_DT").ToString, "yyyy/MM/dd")
                            .Item("RECIPIENT_CD") = CType(cltDataTable.Rows(0), DataRow).Item("RECIPIENT_CD").ToString
                            ' The source column names differ from the grid's here: REP_STAFF_NM
                            ' and REP_DSPORDER feed the RECIPIENT_* columns, as DOC_* feeds
                            ' DOCTOR_* further down.
                            .Item("RECIPIENT_NM") = CType(cltDataTable.Rows(0), DataRow).Item("REP_STAFF_NM").ToString
                            .Item("RECIPIENT_DSPORDER") = cliCom.getDbInteger(CType(cltDataTable.Rows(0), DataRow).Item("REP_DSPORDER"))

                            ' In this branch the status is taken from the same joined record, with
                            ' STATUS_DSPORDER and STATUS_COLOR_* mapped onto the grid's
                            ' MNGSTATUS_* columns.
                            .Item("MNGSTATUS_CD") = CType(cltDataTable.Rows(0), DataRow).Item("MNGSTATUS_CD").ToString
                            .Item("MNGSTATUS_NM") = CType(cltDataTable.Rows(0), DataRow).Item("MNGSTATUS_NM").ToString
                            .Item("MNGSTATUS_RNM") = CType(cltDataTable.Rows(0), DataRow).Item("MNGSTATUS_RNM").ToString
                            .Item("MNGSTATUS_DSPORDER") = cliCom.getDbInteger(CType(cltDataTable.Rows(0), DataRow).Item("STATUS_DSPORDER"))
                            .Item("MNGSTATUS_COLOR_CD_R") = cliCom.getDbInteger(CType(cltDataTable.Rows(0), DataRow).Item("STATUS_COLOR_R"))
                            .Item("MNGSTATUS_COLOR_CD_G") = cliCom.getDbInteger(CType(cltDataTable.Rows(0), DataRow).Item("STATUS_COLOR_G"))
                            .Item("MNGSTATUS_COLOR_CD_B") = cliCom.getDbInteger(CType(cltDataTable.Rows(0), DataRow).Item("STATUS_COLOR_B"))

                            .Item("KEEPLCT_CD") = CType(cltDataTable.Rows(0), DataRow).Item("KEEPLCT_CD").ToString
                            .Item("KEEPLCT_NM") = CType(cltDataTable.Rows(0), DataRow).Item("KEEPLCT_NM").ToString
                            .Item("KEEPLCT_RNM") = CType(cltDataTable.Rows(0), DataRow).Item("KEEPLCT_RNM").ToString
                            .Item("KEEPLCT_DSPORDER") = cliCom.getDbInteger(CType(cltDataTable.Rows(0), DataRow).Item("KEEPLCT_DSPORDER"))
                            .Item("DOCTOR_CD") = CType(cltDataTable.Rows(0), DataRow).Item("DOCTOR_CD").ToString
                            .Item("DOCTOR_NM") = CType(cltDataTable.Rows(0), DataRow).Item("DOC_STAFF_NM").ToString
                            .Item("DOCTOR_DSPORDER") = cliCom.getDbInteger(CType(cltDataTable.Rows(0), DataRow).Item("DOC_DSPORDER"))

                            .Item("MNGITEMCMB1") = CType(cltDataTable.Rows(0), DataRow).Item("MNGITEMCMB1").ToString
                            ' LENDCMB1_* and LENDCMB2_* source columns are copied into the grid's
                            ' MNGCMB1_* and MNGCMB2_* columns.
                            .Item("MNGCMB1_NM") = CType(cltDataTable.Rows(0), DataRow).Item("LENDCMB1_NM").ToString
                            .Item("MNGCMB1_RNM") = CType(cltDataTable.Rows(0), DataRow).Item("LENDCMB1_RNM").ToString
                            .Item("MNGCMB1_DSPORDER") = cliCom.getDbInteger(CType(cltDataTable.Rows(0), DataRow).Item("LENDCMB1_DSPORDER"))
                            .Item("MNGITEMCMB2") = CType(cltDataTable.Rows(0), DataRow).Item("MNGITEMCMB2").ToString
                            .Item("MNGCMB2_NM") = CType(cltDataTable.Rows(0), DataRow).Item("LENDCMB2_NM").ToString
                            .Item("MNGCMB2_RNM") = CType(cltDataTable.Rows(0), DataRow).Item("LENDCMB2_RNM").ToString
                            .Item("MNGCMB2_DSPORDER") = cliCom.getDbInteger(CType(cltDataTable.Rows(0), DataRow).Item("LENDCMB2_DSPORDER"))

                            .Item("MNGITEMTEXT1") = CType(cltDataTable.Rows(0), DataRow).Item("MNGITEMTEXT1").ToString
                            .Item("MNGITEMTEXT2") = CType(cltDataTable.Rows(0), DataRow).Item("MNGITEMTEXT2").ToString
                            .Item("MNGITEMCHK1") = cliCom.getDbInteger(CType(cltDataTable.Rows(0), DataRow).Item("MNGITEMCHK1"))
                            .Item("MNGITEMCHK2") = cliCom.getDbInteger(CType(cltDataTable.Rows(0), DataRow).Item("MNGITEMCHK2"))
                            .Item("MNGITEMCHK3") = cliCom.getDbInteger(CType(cltDataTable.Rows(0), DataRow).Item("MNGITEMCHK3"))
                            .Item("MNGITEMCHK4") = cliCom.getDbInteger(CType(cltDataTable.Rows(0), DataRow).Item("MNGITEMCHK4"))

                            ' REMARKS lands in MNG_REMARKS, keeping the grid's own naming.
                            .Item("MNG_REMARKS") = CType(cltDataTable.Rows(0), DataRow).Item("REMARKS").ToString
                            .Item("PERM_PRESERV_FLG") = CType(cltDataTable.Rows(0), DataRow).Item("PERM_PRESERV_FLG").ToString

                        End If

                    End If

                End With

            Next

        Catch ex As Exception

            ' Throw without an argument rethrows with the original stack trace, leaving error
            ' display to the caller.
            Throw

        End Try

    End Sub

#Region "F12キークリック処理"

    ''' <summary>
    ''' Returns True once the screen has been ended; if EndProc throws, ErrorProc reports it and the
    ''' function returns the default False.
    ''' </summary>
    Public Overrides Function F12KeyProc() As Boolean

        log(TELREMEX.clsSysMst.logLevel.NRM, "F12KeyProc", "F12キークリック START")

        Try

            ' Passing CANSEL distinguishes this close from the BACK result that Shift+F12 sends.
            EndProc(TELREMEX.frmBase.Enum_FormReturn.CANSEL, True)

            F12KeyProc = True

        Catch ex As Exception

            ErrorProc(ex, True)

        End Try

    End Function

#End Region

#Region "ENTERキークリック処理"

    ''' <summary>
    ''' With the grid focused and no current cell, Exit Try skips MyBase.EnterProc, so the result is
    ''' the default False; in every other case it is the base class's result.
    ''' </summary>
    Public Overrides Function EnterProc() As Boolean

        log(TELREMEX.clsSysMst.logLevel.NRM, "EnterProc", "ENTERキークリック")

        Try

            With dgv001LSR010F060
                If .Focused Then
                    If .CurrentCell Is Nothing Then
                        Exit Try
                    Else

                        ' Runs before the base Enter handling, so the child screen is opened first
                        ' and the base behaviour still follows.
                        exeShownLMN010F060()

                    End If
                End If
            End With

            EnterProc = MyBase.EnterProc

        Catch ex As Exception

            ErrorProc(ex, True)

        End Try

    End Function

#End Region

#Region "ShiftF12キークリック処理"

    ''' <summary>
    ''' Same shape as F12KeyProc, but ends the screen with BACK instead of CANSEL.
    ''' </summary>
    Public Overrides Function ShiftF12KeyProc() As Boolean

        log(TELREMEX.clsSysMst.logLevel.NRM, "ShiftF12keyProc", "ShiftF12キークリック START")

        Try

            EndProc(TELREMEX.frmBase.Enum_FormReturn.BACK, True)

            ShiftF12KeyProc = True

        Catch ex As Exception

            ErrorProc(ex, True)

        End Try

    End Function

#End Region

#Region "子画面結果受信処理"

    ''' <summary>
    ''' Runs when a child screen returns; de.Key names which child it was and de.Value carries that
    ''' child's payload.
    ''' </summary>
    Public Overrides Sub rcvData(ByVal ret As TELREMEX.frmBase.Enum_FormReturn, ByVal de As System.Collections.DictionaryEntry)

        Dim changeFlg As Boolean

        changeFlg = False
        ' The wait cursor is restored in Finally, so it is reset even when an exception is
        ' rethrown.
        Me.Cursor = Cursors.WaitCursor

        Try

            Select Case de.Key

                Case CST_SHOW_LMN010F060
                    ' Grid changes are applied only for an OK result while rdo019LSR000F020 is
                    ' checked; either way the child form is disposed below.
                    If ret = TELREMEX.frmBase.Enum_FormReturn.OK _
                   AndAlso rdo019LSR000F020.Checked = True Then

                        If TypeOf (de.Value) Is ArrayList Then
                            Dim cltLMN010_FLG As LMN.clsLMN010_FLG
                            Dim cltLMN010 As LMN.clsLMN010
                            Dim clsLMN010_Del As LMN.clsLMN010
                            ' Each entry pairs an execution flag with a list of affected records,
                            ' so one child session can report deletions and updates together.
                            For Each cltLMN010_FLG In CType(de.Value, ArrayList)
                                Select Case cltLMN010_FLG.pExeFlg
                                    Case TELREMEX.frmBase.Enum_FormReturn.OK
                                        '貸出・返却・廃棄
                                        For Each cltLMN010 In cltLMN010_FLG.pArMngItem
                                            ' Records that chkFindRecord does not report as
                                            ' present in the grid are ignored, and changeFlg stays
                                            ' False for them.
                                            If chkFindRecord(cltLMN010.PATIENT_NO, cltLMN010.MNGITEM_CD, cltLMN010.SERIAL_NO, Nothing) Then
                                                changeFlg = True
                                                setRecordDel(cltLMN010.PATIENT_NO, cltLMN010.MNGITEM_CD, cltLMN010.SERIAL_NO, 0)
                                                ' If the removed record is the one currently held in
                                                ' the pShownValue* fields, they are cleared so that
                                                ' setSelRowValueLoad no longer targets it.
                                                If pShownValuePatientNo = cltLMN010.PATIENT_NO _
                                                   AndAlso pShownValueMngitem = cltLMN010.MNGITEM_CD _
                                                   AndAlso pShownValueSerialNo = cltLMN010.SERIAL_NO Then
                                                    pShownValuePatientNo = Nothing
                                                    pShownValueMngitem = Nothing
                                                    ' -1 marks no serial, because SERIAL_NO is an
                                                    ' Integer and cannot be set to Nothing.
                                                    pShownValueSerialNo = -1
                                                End If
                                            End If
                                        Next

                                    Case TELREMEX.frmBase.Enum_FormReturn.UPD
                                        '管理物登録
                                        For Each clsLMN010_Del In cltLMN010_FLG.pArMngItem
                                            If chkFindRecord(clsLMN010_Del.PATIENT_NO, clsLMN010_Del.MNGITEM_CD, clsLMN010_Del.SERIAL_NO, Nothing) Then
                                                changeFlg = True
                                                ' Passing Nothing makes setMngitemUpd reread the
                                                ' whole record from the database rather than
                                                ' patching only the status columns.
                                                setMngitemUpd(clsLMN010_Del.PATIENT_NO, clsLMN010_Del.MNGITEM_CD, clsLMN010_Del.SERIAL_NO, Nothing)
                                            End If
                                        Next

                                End Select
                            Next
                        End If

                        If changeFlg Then
                            ' AcceptChanges physically removes the rows marked Deleted above;
                            ' until then they remain in Rows, which is why setMngitemUpd skips
                            ' them.
                            CType(dgv001LSR010F060.DataSource, DataTable).AcceptChanges()
                        End If
                        If changeFlg Then
                            ' The refresh steps run only after the commit, so colouring, the
                            ' record count and the selected-row reload see the final set of rows;
                            ' with no change nothing is redrawn.
                            setGridColor()
                        End If

                        If changeFlg Then
                            setKensu()
                        End If

                        If changeFlg Then
                            setSelRowValueLoad()
                        End If
                    End If

                    ' Disposal happens whatever the result, so the next Enter starts from a fresh
                    ' child form.
                    If Not (fLMN010F060 Is Nothing) Then

                        fLMN010F060.Dispose()

                    End If

                    fLMN010F060 = Nothing

                ' Nothing is read back from this child; it is only disposed and released.
                Case CST_SHOW_LSR010F070
                    If Not (fLSR010F070 Is Nothing) Then

                        fLSR010F070.Dispose()

                    End If

                    fLSR010F070 = Nothing

                Case CST_SHOW_BRIVIVEL020F010
                    ' A String value is used as a DataView sort expression; any other value leaves
                    ' the current order unchanged.
                    If Not de.Value Is Nothing AndAlso TypeOf (de.Value) Is String Then
                        If de.Value.ToString.IndexOf("BIRTH_DT") > -1 Then
                            ' Every occurrence of BIRTH_DT is renamed, so a sort of "BIRTH_DT
                            ' DESC" becomes "BIRTH_DT_WST DESC" and runs on that column.
                            de.Value = de.Value.ToString.Replace("BIRTH_DT", "BIRTH_DT_WST")
                        End If
                        ' Only the DefaultView is re-sorted, so the rows keep their place in the
                        ' table; colours and the selected row are then reapplied to the new
                        ' display order.
                        CType(dgv001LSR010F060.DataSource, DataTable).DefaultView.Sort = de.Value
                        setGridColor()
                        setSelRowValueLoad()
                    End If

                    If Not (fBRIVIVEL020F010 Is Nothing) Then

                        fBRIVIVEL020F010.Dispose()

                    End If

                    fBRIVIVEL020F010 = Nothing

                ' As with LSR010F070, this child returns nothing that is used, and its form is
                ' only disposed.
                Case CST_SHOW_BRIVIVEL040F010

                    If Not (fBRIVIVEL040F010 Is Nothing) Then

                        fBRIVIVEL040F010.Dispose()

                    End If

                    fBRIVIVEL040F010 = Nothing

            End Select

        Catch ex As Exception

            Throw

        Finally

            ' Runs after the Throw in Catch as well, so a failed update never leaves the wait
            ' cursor showing.
            Me.Cursor = Cursors.Default

        End Try

    End Sub

#End Region

#End Region

End Class
