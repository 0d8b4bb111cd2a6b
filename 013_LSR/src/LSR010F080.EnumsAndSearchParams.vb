Imports TELREMEX

Partial Public Class LSR010F080
    Inherits LSR000F020

#Region "定数"

    ''' <summary>
    ''' 表示モード（全貸出／検索条件の貸出／最新の貸出）。eConfidion は条件モードの別名。
    ''' </summary>
    Public Enum Enum_LSR010F080_SearchMode
        ''' <summary>
        ''' ALL is value 0. chkKensu sends ALL, and any value it does not list (neither CONFIDENTIAL
        ''' nor NEW), through its Case Else. Such values are therefore counted with the all-lending
        ''' count query.
        ''' </summary>
        M_DEF_SEARCHMODE_ALL = 0
        M_DEF_SEARCHMODE_CONFIDENTIAL = 1
        M_DEF_SEARCHMODE_NEW = 2
        ''' <summary>
        ''' eConfidion has the same value, 1, as CONFIDENTIAL. Load's eConfidion test and chkKensu's
        ''' CONFIDENTIAL case therefore pick out the same mode, and changing one value without the
        ''' other would split them.
        ''' </summary>
        eConfidion = M_DEF_SEARCHMODE_CONFIDENTIAL
    End Enum

    ''' <summary>
    ''' SQL用パラメータ区分
    ''' </summary>
    Private Enum Enum_SqlParam
        sqlSelMain_All = 1
        sqlSelMain_All_Cnt
        sqlSelMain_Confidion
        sqlSelMain_Confidion_Cnt
        sqlSelMain_New
        sqlSelMain_New_Cnt
        sqlSelChkConfidion
    End Enum

#End Region

#Region "メソッド"

    ''' <summary>
    ''' 件数セット
    ''' </summary>
    Private Sub setKensu()
        log(clsSysMst.logLevel.DBG, "setKensu", "件数セット START")
        ' The "#,###" pattern prints nothing for zero, so an empty grid is shown as a literal "0".
        ' A grid of 1234 rows shows "1,234".
        If dgv001LSR010F080.Rows.Count > 0 Then
            lbl017LSR000F020.Text = Format(dgv001LSR010F080.Rows.Count, "#,###")
        Else
            lbl017LSR000F020.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' 表示件数チェック：表示モードの件数が上限（XTM_ENV 00055）を超えると E0017 を表示して False
    ''' </summary>
    Private Function chkKensu() As Boolean
        log(clsSysMst.logLevel.DBG, "chkKensu", "表示件数チェック START")
        Dim dt As New DataTable
        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' The count statement and its parameter kind are chosen together from
                ' pValueSearchMode. A new mode added here needs both a count SQL and an
                ' Enum_SqlParam member.
                Select Case pValueSearchMode
                    Case Enum_LSR010F080_SearchMode.M_DEF_SEARCHMODE_CONFIDENTIAL
                        db.setSQLDa(sqlLSR010F080.sqlSelMain_Confidion_Cnt, False)
                        setSqlparam(db, Enum_SqlParam.sqlSelMain_Confidion_Cnt)
                    Case Enum_LSR010F080_SearchMode.M_DEF_SEARCHMODE_NEW
                        db.setSQLDa(sqlLSR010F080.sqlSelMain_New_Cnt, False)
                        setSqlparam(db, Enum_SqlParam.sqlSelMain_New_Cnt)
                    Case Else
                        db.setSQLDa(sqlLSR010F080.sqlSelMain_All_Cnt, False)
                        setSqlparam(db, Enum_SqlParam.sqlSelMain_All_Cnt)
                End Select
                db.execQueryDa(dt)
            End Using
            ' The limit is read from ENV 00055 on every call. CLng throws on a non-numeric
            ' setting. There is no Catch here, so the error goes to Load's handler after Finally
            ' disposes dt.
            Dim maxCnt As Long = CLng(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00055))
            ' The count query must return at least one row with a CNT column, because an empty
            ' result throws on Rows(0). With a limit of 1000, a CNT of 1001 shows E0017 and
            ' returns False, while a CNT of exactly 1000 passes.
            If CLng(dt.Rows(0)("CNT")) > maxCnt Then
                showMsg("E0017", "表示件数が" & CStr(maxCnt) & "件を", "条件を見直し、再度検索してください。")
                Return False
            End If
            Return True
        Finally
            dt.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' 条件モードの検索条件（LTT_SEARCH_CNT_INFO の TABLE_CD=3）があるか
    ''' </summary>
    Private Function exeSelCheckConfidion() As Boolean
        log(clsSysMst.logLevel.DBG, "exeSelCheckConfidion", "検索条件チェック START")
        Dim dt As New DataTable
        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                db.setSQLDa(sqlLSR010F080.sqlSelChkConfidion, False)
                setSqlparam(db, Enum_SqlParam.sqlSelChkConfidion)
                db.execQueryDa(dt)
            End Using
            ' Only whether any row comes back matters; the row contents are not read.
            Return dt.Rows.Count > 0
        Finally
            dt.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' SQLパラメータセット：どの文も @USER_CD と @SEARCH_NO、一覧の文は @CHK と区分・コンボ区分も使う
    ''' </summary>
    Private Sub setSqlparam(ByVal db As TELREMEX.clsDB, ByVal pType As Enum_SqlParam)
        log(clsSysMst.logLevel.DBG, "setSqlparam", "SQLパラメータセット START")
        With db
            ' Each parameter is declared with setParamDa before setValDa gives it a value, and
            ' both common parameters are set for every statement kind.
            .setParamDa("@USER_CD", clsDB.Enum_dbType.dbNVarChar)
            .setParamDa("@SEARCH_NO", clsDB.Enum_dbType.dbInt)
            .setValDa("@USER_CD", _userID)
            .setValDa("@SEARCH_NO", pValueSearchNo, False)
            Select Case pType
                Case Enum_SqlParam.sqlSelMain_All, Enum_SqlParam.sqlSelMain_Confidion, Enum_SqlParam.sqlSelMain_New
                    .setParamDa("@CHK", clsDB.Enum_dbType.dbNumeric)
                    .setParamDa(sqlLSR010F080.prmLendCmb1, clsDB.Enum_dbType.dbNVarChar)
                    .setParamDa(sqlLSR010F080.prmLendCmb2, clsDB.Enum_dbType.dbNVarChar)
                    .setParamDa(sqlLSR010F080.prmLendCmb3, clsDB.Enum_dbType.dbNVarChar)
                    .setParamDa(sqlLSR010F080.prmLendCmb4, clsDB.Enum_dbType.dbNVarChar)
                    .setParamDa(sqlLSR010F080.prmDivText, clsDB.Enum_dbType.dbNVarChar)
                    .setParamDa(sqlLSR010F080.prmDivText_Date, clsDB.Enum_dbType.dbNVarChar)
                    ' CInt(True) is -1 in Visual Basic, so @CHK receives -1, not 1.
                    .setValDa("@CHK", CInt(True), False)
                    ' The division and text codes are sent as the string form of their enum
                    ' values, matching the NVarChar type declared just above.
                    .setValDa(sqlLSR010F080.prmLendCmb1, CStr(XLM.clsConst.Enum_Div.LendCmb1))
                    .setValDa(sqlLSR010F080.prmLendCmb2, CStr(XLM.clsConst.Enum_Div.LendCmb2))
                    .setValDa(sqlLSR010F080.prmLendCmb3, CStr(XLM.clsConst.Enum_Div.LendCmb3))
                    .setValDa(sqlLSR010F080.prmLendCmb4, CStr(XLM.clsConst.Enum_Div.LendCmb4))
                    .setValDa(sqlLSR010F080.prmDivText, CStr(XLM.clsConst.Enum_Text.Text1))
                    .setValDa(sqlLSR010F080.prmDivText_Date, CStr(XLM.clsConst.Enum_Text.Text2))
            End Select
        End With
    End Sub

#End Region

End Class
