' Lists the disease records of one saved search, joined with patient, hospital stay, chapter and
' death data, and lets the user check rows to pass on to other forms. getDataCnt picks an extra
' condition from the search type and stores it in SqlPlus, and getGridData puts that same stored
' text into its larger query. So the count must run before the grid load. The output and update
' buttons hand the grid to their child forms. The AND and OR buttons record a mode in SchMode and
' open MSR060F040. When that form returns OK under its key, rcvData runs matchData, which merges
' Schdt into the current checkbox state, and then refreshes the selected count.
Imports TELREMEX
Imports BRIVIVEL
Imports MRP
Imports MST

Partial Public Class MSR060F010
    Inherits MSR000F020

#Region "定数定義"

    ''' <summary>
    ''' rcvData compares this with the key of the DictionaryEntry a child form returns. Only a
    ''' return under this key triggers the AND/OR selection merge.
    ''' </summary>
    Private Const CST_SHOW_MSR060F040_ID As String = "MSR060F040"

#End Region

#Region "メンバー変数定義"

    ''' <summary>
    ''' Set by the AND or OR button before MSR060F040 opens, and read back later by matchData. S_AND
    ''' only unchecks rows, and S_OR only checks them.
    ''' </summary>
    Enum Enum_Scarch_Mode As Byte
        S_AND = 0
        S_OR = 1
    End Enum


    Private pSearchType As MSR000F020.ENUM_SEARCHTYPE = MSR000F020.ENUM_SEARCHTYPE.ALL
    ''' <summary>
    ''' Extra WHERE text put into the {0} slot of both the count query and the grid query. Only
    ''' getDataCnt assigns it, so getGridData uses whatever the last count produced. Nothing adds no
    ''' condition.
    ''' </summary>
    Private SqlPlus As String = Nothing

    ''' <summary>
    ''' Stays S_AND until the OR button sets it, and no merge resets it, so the latest button press
    ''' decides how matchData behaves.
    ''' </summary>
    Private SchMode As Enum_Scarch_Mode = Enum_Scarch_Mode.S_AND

    ''' <summary>
    ''' Rows that matchData looks up with DataTable.Select for each grid row. Within this class it
    ''' is only created empty, in the constructor, and it is visible to other classes in the same
    ''' assembly.
    ''' </summary>
    Friend Schdt As DataTable = Nothing

#End Region

#Region "コンストラクタ"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New(ByVal pSearchNo As Integer, ByVal pSearchType As MSR000F020.ENUM_SEARCHTYPE)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        '検索番号退避
        Me.pSearchNo = pSearchNo

        ' 呼び出し元種別
        Me.pOwnerType = pOwnerType

        '検索種別セット
        Me.pSearchType = pSearchType

        '一覧取得
        Me.dgvList = dgv001MSR060F010

        ' Created here so that matchData's Nothing check passes. While it has no rows, an AND
        ' merge unchecks every checked row and an OR merge changes nothing.
        Me.Schdt = New DataTable

    End Sub

#End Region

#Region "フォームイベント"


    Private Sub MSR060F010_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        log(clsSysMst.logLevel.NRM, "MSR060F010_FormClosing", "フォームクロージング START")

        Try

        Catch ex As Exception

            '例外処理
            ErrorProc(ex, True)

        Finally

            ' Done in Finally so the search type and the extra condition are cleared even if
            ' something above throws.
            pSearchType = MSR000F020.ENUM_SEARCHTYPE.ALL
            SqlPlus = Nothing

        End Try

    End Sub

#End Region

#Region "ボタンイベント"

    ''' <summary>
    ''' 出力ボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btn006MSR000F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn006MSR000F020.Click

        log(clsSysMst.logLevel.NRM, "btn006MSR000F020_Click", "出力ボタンクリック START")

        Dim nextfrm As MSR060F020

        Try

            Me.Cursor = Cursors.WaitCursor

            '一覧選択チェック
            If Me.chkGridCnt(MSR000F020.ENUM_CHKSELECT.CHK_ON) = True Then

                ' The output form gets the grid object itself together with the search number.
                nextfrm = New MSR060F020(dgvList, Me.pSearchNo)

                nextForm(nextfrm)

            End If

        Catch ex As Exception

            '例外処理
            ErrorProc(ex, True)

        Finally

            nextfrm = Nothing

            ' Restored in Finally, so the wait cursor is cleared after an exception and also when
            ' the selection check returns False.
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' 更新ボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btn007MSR000F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn007MSR000F020.Click

        log(clsSysMst.logLevel.NRM, "btn007MSR000F020_Click", "更新ボタンクリック START")

        Dim nextfrm As MSR060F030

        Try

            Me.Cursor = Cursors.WaitCursor

            '一覧選択チェック
            If Me.chkGridCnt(MSR000F020.ENUM_CHKSELECT.CHK_ON) = True Then

                ' Unlike the output form, the update form gets only the grid and not the search
                ' number.
                nextfrm = New MSR060F030(dgvList)

                nextForm(nextfrm)

            End If

        Catch ex As Exception

            '例外処理
            ErrorProc(ex, True)

        Finally

            nextfrm = Nothing

            Me.Cursor = Cursors.Default

        End Try

    End Sub

#End Region

#Region "ボタンイベント"

    ''' <summary>
    ''' ＡＮＤボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btn015MSR000F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn015MSR000F020.Click

        log(clsSysMst.logLevel.NRM, "btn015MSR000F020_Click", "ＡＮＤボタンクリック START")

        Dim nextfrm As MSR060F040

        Try

            Me.Cursor = Cursors.WaitCursor

            '一覧選択チェック
            If Me.chkGridCnt(MSR000F020.ENUM_CHKSELECT.CHK_ON) = True Then

                ' The mode is stored in the field before the child opens, because matchData runs
                ' later from rcvData and reads it there.
                SchMode = Enum_Scarch_Mode.S_AND

                nextfrm = New MSR060F040(Me.pSearchNo, SchMode)

                nextForm(nextfrm)

            End If

        Catch ex As Exception

            '例外処理
            ErrorProc(ex, True)

        Finally

            nextfrm = Nothing

            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' ＯＲボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btn016MSR000F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn016MSR000F020.Click

        log(clsSysMst.logLevel.NRM, "btn016MSR000F020_Click", "ＯＲボタンクリック START")

        Dim nextfrm As MSR060F040

        Try

            Me.Cursor = Cursors.WaitCursor

            '一覧選択チェック
            If Me.chkGridCnt(MSR000F020.ENUM_CHKSELECT.CHK_OFF) = True Then

                ' This handler passes CHK_OFF to chkGridCnt, where the AND handler passes CHK_ON.
                ' S_OR makes matchData add checks instead of removing them.
                SchMode = Enum_Scarch_Mode.S_OR

                ' The merge in rcvData runs only if the key returned by this child equals
                ' CST_SHOW_MSR060F040_ID.
                nextfrm = New MSR060F040(Me.pSearchNo, SchMode)

                nextForm(nextfrm)

            End If

        Catch ex As Exception

            '例外処理
            ErrorProc(ex, True)

        Finally

            nextfrm = Nothing

            Me.Cursor = Cursors.Default

        End Try

    End Sub

#End Region

#Region "データマッチング"

    ''' <summary>
    ''' 検索用ＤＢパラメータセット
    ''' </summary>
    ''' <param name="db">ＤＢオブジェクト</param>
    ''' <remarks>
    ''' 検索時に必要なＤＢパラメータをセットする。
    ''' </remarks>
    Protected Overloads Sub setDbParam(ByRef db As clsDB, ByVal type As MSR000F020.ENUM_SEARCHTYPE)

        log(clsSysMst.logLevel.DBG, "setDbParam", "検索用ＤＢパラメータセット START")

        Try

            With db

                ' Only MAIN binds a parameter; ALL and WHERE leave db unchanged. This matches
                ' getDataCnt, where only MAIN puts @FIXED_CD into the SQL.
                Select Case type
                    Case MSR000F020.ENUM_SEARCHTYPE.MAIN

                        ' Declared as NVarChar with the value 1. It serves the clause on
                        ' MTM_DISEASE_DIV.FIXED_CD that getDataCnt puts into SqlPlus for MAIN.
                        .setParamDa("@FIXED_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setValDa("@FIXED_CD", 1)

                End Select

            End With

        Catch ex As Exception

            ' Rethrown unchanged, so the calling query method handles the error.
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' データテーブルマッチング
    ''' </summary>
    ''' <remarks>
    ''' 選択チェックボックス更新時に、データテーブルへ反映する。
    ''' </remarks>
    Private Sub matchData()
        log(clsSysMst.logLevel.DBG, "matchData", "データテーブルマッチング START")

        Dim cmn As New BRIVIVEL.clsCom
        Dim row As DataRow
        Dim view As DataGridViewRow
        Dim kpCon As String

        Try

            ' Without a result table there is nothing to compare against, so the checkboxes stay
            ' as they are.
            If Me.Schdt IsNot Nothing Then

                For Each view In dgvList.Rows

                    ' Each grid row must be bound to a DataRowView. The DataRow behind it is
                    ' edited directly, so changes to SELECTED land in the grid's data source.
                    row = CType(DirectCast(view.DataBoundItem, DataRowView).Row, DataRow)

                    ' The filter has the form PATIENT_NO = '<p>' AND HSP_HISTORY_NO = <h> AND
                    ' CH_NO = <c> AND SERIAL_NO = <n>. The patient number is quoted as text and
                    ' the other three are unquoted. Schdt needs columns with these four names, or
                    ' Select throws.
                    kpCon = Nothing

                    'キー項目
                    kpCon = "PATIENT_NO = '" & cmn.getDtItmValue(row("PATIENT_NO").ToString) & _
                            "' AND HSP_HISTORY_NO = " & cmn.getDtItmValue(row("HSP_HISTORY_NO").ToString) & _
                            " AND CH_NO = " & cmn.getDtItmValue(row("CH_NO").ToString) & _
                            " AND SERIAL_NO = " & cmn.getDtItmValue(row("SERIAL_NO").ToString) & _
                            ""

                    ' Example: under S_AND, a row at "1" with no match in Schdt becomes "0". Under
                    ' S_OR, a row at "0" with a match becomes "1". Rows not in the starting state
                    ' for the mode are skipped.
                    Select Case SchMode
                        Case Enum_Scarch_Mode.S_AND

                            If row("SELECTED") = CStr(1) Then

                                If Me.Schdt.Select(kpCon).Length = 0 Then

                                    row("SELECTED") = CStr(0)

                                End If
                            End If

                        Case Enum_Scarch_Mode.S_OR

                            If row("SELECTED") = CStr(0) Then
                                If Me.Schdt.Select(kpCon).Length <> 0 Then

                                    row("SELECTED") = CStr(1)

                                End If
                            End If

                    End Select

                Next

            End If

        Catch ex As Exception
            Throw
        Finally

            cmn = Nothing
            row = Nothing
        End Try

    End Sub

#End Region

#Region "セットリストヘッダー"

    Protected Overrides Sub setListHeader()

        log(clsSysMst.logLevel.DBG, "setListHeader", "一覧ヘッダ項目の変更 START")

        Try

            ' Passes the name of column c20001MSR060F010 and the environment value ENV_00001 to
            ' the base overload, with Nothing and False as its last two arguments.
            setListHeader(Me.c20001MSR060F010.Name, clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00001), Nothing, False)

        Catch ex As Exception

            Throw

        End Try

    End Sub

#End Region

#Region "非表示対象名"

    ''' <summary>
    ''' 非表示対象名
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function NonExecClm() As String()
        Try
            Dim tmp As String() = MyBase.NonExecClm()
            ' The number in Dim ary(tmp.Length) is an upper bound, so ary is one slot longer than
            ' the base list. For example, with 3 base names ary has indexes 0 to 3.
            Dim ary(tmp.Length) As String
            Dim i As Integer = 0

            For Each s As String In MyBase.NonExecClm()
                ary(i) = s
                i += 1
            Next

            ' After the loop, i equals the base count, which is the spare last slot. Column
            ' c54001MSR060F010 goes there, appended to the names from the base class.
            ary(i) = Me.c54001MSR060F010.Name

            Return ary

        Catch ex As Exception

            Throw

        End Try
    End Function

#End Region

#Region "グリッド表示データ件数"

    ''' <summary>
    ''' 一覧データ件数取得
    ''' </summary>
    Protected Overrides Function getDataCnt() As Integer

        log(clsSysMst.logLevel.DBG, "getDataCnt", "一覧データ件数取得 START")

        Try

            Using dt As New DataTable

                Using db As New clsDB(clsSysMst.ctlConfigData, False)

                    ' SqlPlus is rebuilt on every count and then reused unchanged by getGridData,
                    ' so the count must run first for the grid to carry the same condition.
                    Select Case Me.pSearchType
                        Case MSR000F020.ENUM_SEARCHTYPE.ALL

                            Me.SqlPlus = Nothing

                        Case MSR000F020.ENUM_SEARCHTYPE.MAIN

                            Me.SqlPlus = " AND MTM_DISEASE_DIV.FIXED_CD = @FIXED_CD"

                        Case MSR000F020.ENUM_SEARCHTYPE.WHERE
                            ' For WHERE, getSchWhere builds the condition from db and the alias
                            ' "i", the alias the count and grid queries give LORRIRIA_DISEASE.
                            Me.SqlPlus = Me.getSchWhere(db, clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, "LORRIRIA_DISEASE", "i", False)

                    End Select

                    ' Uses the same FROM clause, the same join to LORRIRIA_DISEASE and
                    ' MTM_DISEASE_DIV, and the same WHERE as getGridData, so the condition in
                    ' SqlPlus can refer to the same tables. It leaves out the other lookup joins
                    ' of the grid query.
                    db.setSQLDa(String.Format("SELECT COUNT(*) AS CNT FROM MTT_SEARCH_RESULT AS s INNER JOIN LORRIRIA_DISEASE AS i    ON s.PATIENT_NO     = i.PATIENT_NO   AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO   AND s.CH_NO          = i.CH_NO  LEFT JOIN MTM_DISEASE_DIV    ON i.DISEASE_DIV    = MTM_DISEASE_DIV.DISEASE_DIV_CD WHERE s.USER_CD   = @USER_CD   AND s.SEARCH_NO = @SEARCH_NO {0}", Me.SqlPlus), False)

                    ' Passes False where getGridData passes True. This query references only
                    ' @USER_CD, @SEARCH_NO and possibly @FIXED_CD, not the @SELECTED, @CHK_ and
                    ' @FLG_ parameters of the grid query.
                    Me.setSearchDbParam(db, False)

                    ' @FIXED_CD is bound only when SqlPlus contains it, which is the MAIN case.
                    If Me.pSearchType = MSR000F020.ENUM_SEARCHTYPE.MAIN Then
                        Me.setDbParam(db, pSearchType)
                    End If

                    db.execQueryDa(dt)

                    ' A query that returns no rows falls through to the final Return and gives 0.
                    If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                        Return CInt(dt.Rows(0)("CNT"))
                    End If

                End Using

            End Using

            Return 0

        Catch ex As Exception

            Throw

        End Try

    End Function

#End Region

#Region "一覧取得処理"

    ''' <summary>
    ''' 一覧データ取得
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function getGridData() As System.Data.DataTable

        log(clsSysMst.logLevel.DBG, "getGridData", "一覧データ取得 START")

        Try

            Using dt As New DataTable

                Using db As New clsDB(clsSysMst.ctlConfigData, False)

                    ' Dates are turned into yyyy/mm/dd text (style 111), for example 2023/04/01.
                    ' Sorting these as text therefore keeps date order. Flag CASEs have no ELSE,
                    ' so an unset flag shows as a blank cell. NEW_AREA_RNM comes from the
                    ' patient's latest LORRIRIA_CH row (highest HSP_HISTORY_NO, then CH_NO), not from
                    ' the row's own CH_NO. SERIAL_NO is the alias that matchData uses as part of
                    ' its key.
                    db.setSQLDa(String.Format("SELECT @SELECTED AS SELECTED,s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,b.PATIENT_NM,b.PATIENT_KNM,XTM_GENDER.GENDER_NM,CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT,CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT,CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT,CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT," & _
                        "(SELECT AREA_RNM   FROM MTM_AREA  WHERE AREA_CD = (  SELECT TOP 1 AREA_CD FROM LORRIRIA_CH  WHERE PATIENT_NO = s.PATIENT_NO  ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC )) AS NEW_AREA_RNM,MTM_DEATH_LCT.DEATH_LCT_RNM,CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT,d.DEATH_AGE,MTM_DEATH_DIV.DEATH_DIV_RNM,MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," & _
                        "CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM,CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT,CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT,c.BYOREKI_NO,MTM_DEPT.DEPT_RNM,MTM_DEPT.DSPORDER AS DEPT_DSPORDER,c.DEPT_CD,MTM_WARD.WARD_CD,MTM_WARD.WARD_RNM,MTM_WARD.DSPORDER AS WARD_DSPORDER," & _
                        "C_STAFF.STAFF_CD  AS C_STAFF_CD,C_STAFF.STAFF_NM  AS C_STAFF_NM,C_STAFF.DSPORDER  AS C_STAFF_DSPORDER,CONVERT(VARCHAR,c.START_DT,111) AS START_DT,MTM_HSP_CNL.HSP_CNL_RNM,CONVERT(VARCHAR,c.END_DT  ,111) AS END_DT,c.END_AGE,MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM,MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM,c.HSP_DAYS," & _
                        "ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,i.DISEASE_SERIAL_NO) AS SORT_SEQ,i.DISEASE_SERIAL_NO AS SERIAL_NO,CASE i.HSP_CHANCE_DISEASE_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_CHANCE_DISEASE_FLG_NM,CASE i.DISEASE_MED_RES_FLG1 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DISEASE_MED_RES_FLG1_NM," & _
                        "CASE i.DISEASE_MED_RES_FLG2 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DISEASE_MED_RES_FLG2_NM,CASE i.HSP_DISEASE_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_DISEASE_FLG_NM,CASE i.AFTER_HSP_DISEASE_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS AFTER_HSP_DISEASE_FLG_NM,CASE i.DEATH_DISEASE_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DEATH_DISEASE_FLG_NM," & _
                        "CASE i.DIRECT_DEATH_DISEASE_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DIRECT_DEATH_DISEASE_FLG_NM,MTM_DISEASE_DIV.DISEASE_DIV_RNM,i.ICD10_CD,i.DISEASE,CONVERT(VARCHAR,i.DIAGNOSIS_DT,111) AS DIAGNOSIS_DT,CONVERT(VARCHAR,i.ONSET_DT    ,111) AS ONSET_DT,CONVERT(VARCHAR,i.END_DT      ,111) AS I_END_DT,MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_RNM," & _
                        "i.ICD9_CD,i.REMARKS1,i.REMARKS2,i.CAUSE_GRP_CD,i.CAUSE_GRP_NM,i.ICDO_FORM_CD,i.ICDO_FORM_NM,MTM_CNR_REG_STATUS.REG_STATUS_RNM,CONVERT(VARCHAR,i.CNR_REG_EXTRACT_DT,111) AS CNR_REG_EXTRACT_DT " & _
                        "FROM MTT_SEARCH_RESULT AS s INNER JOIN LORRIRIA_DISEASE AS i        ON s.PATIENT_NO         = i.PATIENT_NO                                   AND s.HSP_HISTORY_NO     = i.HSP_HISTORY_NO                                   AND s.CH_NO              = i.CH_NO " & _
                        "LEFT JOIN MTM_DISEASE_DIV          ON i.DISEASE_DIV        = MTM_DISEASE_DIV.DISEASE_DIV_CD LEFT JOIN MTM_DISEASE_OUTCOME      ON i.DISEASE_OUTCOME_CD = MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_CD LEFT JOIN MTM_CNR_REG_STATUS  " & vbTab & "   ON i.CNR_REG_STATUS_CD  = MTM_CNR_REG_STATUS.REG_STATUS_CD " & _
                        "LEFT JOIN LORRIRIA_CH AS c              ON s.PATIENT_NO     = c.PATIENT_NO                                   AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO                                   AND s.CH_NO          = c.CH_NO " & _
                        "LEFT JOIN LORRIRIA_HSP AS H             ON s.PATIENT_NO     = h.PATIENT_NO                                   AND s.HSP_HISTORY_NO = h.HSP_HISTORY_NO LEFT JOIN QUAVOTEC_BASICINFO AS B       ON s.PATIENT_NO     = b.PATIENT_NO LEFT JOIN LORRIRIA_DEATH AS d           ON s.PATIENT_NO          = d.PATIENT_NO " & _
                        "LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD " & _
                        "LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD LEFT JOIN MTM_DEPT                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD LEFT JOIN MTM_WARD                 ON c.WARD_CD             = MTM_WARD.WARD_CD " & _
                        "LEFT JOIN XTM_STAFF AS C_STAFF     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD LEFT JOIN MTM_HSP_CNL              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD LEFT JOIN MTM_OUT_HSP_CNL          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD " & _
                        "LEFT JOIN MTM_OUT_HSP_OUTCOME      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD WHERE s.USER_CD   = @USER_CD   AND s.SEARCH_NO = @SEARCH_NO {0} ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.DISEASE_SERIAL_NO", Me.SqlPlus), False)

                    ' True here because this query also references @SELECTED and the @CHK_ and
                    ' @FLG_ parameters.
                    Me.setSearchDbParam(db, True)

                    ' Same MAIN check as in getDataCnt, because the reused SqlPlus contains
                    ' @FIXED_CD only in that case.
                    If Me.pSearchType = MSR000F020.ENUM_SEARCHTYPE.MAIN Then
                        Me.setDbParam(db, pSearchType)
                    End If

                    db.execQueryDa(dt)

                    Return dt

                End Using

            End Using

        Catch ex As Exception

            Throw

        End Try

    End Function

#End Region

#Region "子画面処理後の処理"

    ''' <summary>
    ''' 子画面処理後の処理
    ''' </summary>
    ''' <param name="ret">戻り値</param>
    ''' <param name="de">連携データ</param>
    ''' <remarks></remarks>
    Public Overrides Sub rcvData(ByVal ret As frmBase.Enum_FormReturn, ByVal de As System.Collections.DictionaryEntry)

        log(clsSysMst.logLevel.DBG, "rcvData", "子画面処理後の処理 START")

        Try

            Select Case de.Key.ToString

                Case CST_SHOW_MSR060F040_ID

                    ' Any return other than OK leaves the checkboxes untouched.
                    If ret = frmBase.Enum_FormReturn.OK = True Then

                        ' matchData first updates SELECTED in the bound rows, and only then does
                        ' setSelectCnt run, so the count reflects the merged state.
                        matchData()
                        setSelectCnt()

                    End If

                Case Else

                    ' Returns under any other key go to the base class.
                    MyBase.rcvData(ret, de)

            End Select

        Catch ex As Exception

            Throw

        End Try

    End Sub

#End Region

End Class
