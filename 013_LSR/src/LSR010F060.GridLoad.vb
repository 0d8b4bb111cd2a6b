' Loads the rows of a saved search into the grid dgv001LSR010F060 and answers later questions
' about those rows. GridSet runs one wide join keyed on the current user and search number, binds
' a copy of the result, then refreshes the count label and row colours. chkKensu runs only the key
' part of that query and checks its row count against a configured limit. setSqlparam supplies the
' parameters both queries share, plus the extra ones only the wide query uses. setRecordDel and
' chkFindRecord work on the DataTable currently bound to the grid, and setDateObject turns a date
' value into display text.
Option Explicit On

Imports TELREMEX.clsSysMst
Imports XCM.clsComFnc
Imports XCM.datDBArg
Imports TELREMEX.datEnv
Imports XCM.frmMessage

Partial Public Class LSR010F060
    Inherits LSR000F020

#Region " 定数 "

#End Region

#Region " 変数 "

#End Region

#Region " 汎用 - ユーザー定義メソッド "

    ''' <summary>
    ''' Returns True once the grid is filled. Any exception is rethrown to the caller, and the
    ''' Finally block still disposes the fetched table and resumes layout.
    ''' </summary>
    Private Function GridSet() As Boolean
        log(logLevel.DBG, "GridSet", "一覧セット START")

        ' Paired with ResumeLayout in Finally, so layout resumes even when the query throws.
        Me.SuspendLayout()

        Dim tbl001Data As DataTable = Nothing
        Try
            tbl001Data = New DataTable
            ' Detaching the old table first means a failed query leaves the grid empty rather than
            ' showing the previous search's rows.
            dgv001LSR010F060.DataSource = Nothing

            'データ取得
            Using db As New TELREMEX.clsDB(ctlConfigData, False)
                With db
                    ' Subquery A collapses LTT_RESULT_INFO to one row per patient, item and serial
                    ' for this user and search. The INNER JOIN to B drops keys that have no
                    ' managed-item row. C holds only lends whose BACK_DT is null, so a returned
                    ' item shows null lending columns, and a key with two open lends appears
                    ' twice. Dates become yyyy/mm/dd strings via style 111. Lending combos X and Y
                    ' look up the shared item code 'XX', while V and W use the row's own item
                    ' code.
                    .setSQLDa( _
                    "SELECT @CHK AS SELECTED, " _
                        & "A.PATIENT_NO,A.MNGITEM_CD,A.SERIAL_NO,C.LENDSERIAL_NO, B.BYOREKI_NO," _
                        & "D.PATIENT_KNM,D.PATIENT_NM,D.PREVIOUS1_KNM,D.PREVIOUS1_NM,D.PREVIOUS2_KNM,D.PREVIOUS2_NM,D.GENDER_CD,E.GENDER_NM, " _
                        & "CONVERT(VARCHAR,D.BIRTH_DT, 111) AS BIRTH_DT, " _
                        & "CONVERT(VARCHAR,D.BIRTH_DT, 111) AS BIRTH_DT_WST, " _
                        & "CONVERT(VARCHAR,D.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT, " _
                        & "CONVERT(VARCHAR,D.LASTHSPVST_DT,111) AS LASTHSPVST_DT, " _
                        & "CONVERT(VARCHAR,D.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT, " _
                        & "D.REMARKS AS PATIENT_REMARKS, " _
                        & "F.MNGITEM_NM,F.MNGITEM_RNM,F.DSPORDER AS MNG_DSPORDER, " _
                        & "F.COLOR_CD_R AS MNG_COLOR_CD_R,F.COLOR_CD_G AS MNG_COLOR_CD_G,F.COLOR_CD_B AS MNG_COLOR_CD_B, " _
                        & "B.DIV1_CD, " _
                            & "CASE WHEN F.DIV1TEXT_FLG = @DivText OR F.DIV1TEXT_FLG = @DivTextDate THEN B.DIV1_CD ELSE I.DIV1_NM END DIV1_NM, " _
                            & "CASE WHEN F.DIV1TEXT_FLG = @DivText OR F.DIV1TEXT_FLG = @DivTextDate THEN B.DIV1_CD ELSE I.DIV1_RNM END DIV1_RNM, " _
                            & "CASE WHEN F.DIV1TEXT_FLG = @DivText OR F.DIV1TEXT_FLG = @DivTextDate THEN NULL ELSE I.DSPORDER END DIV1_DSPORDER, " _
                        & "B.DIV2_CD, " _
                            & "CASE WHEN F.DIV2TEXT_FLG = @DivText OR F.DIV2TEXT_FLG = @DivTextDate THEN B.DIV2_CD ELSE J.DIV2_NM END DIV2_NM, " _
                            & "CASE WHEN F.DIV2TEXT_FLG = @DivText OR F.DIV2TEXT_FLG = @DivTextDate THEN B.DIV2_CD ELSE J.DIV2_RNM END DIV2_RNM, " _
                            & "CASE WHEN F.DIV2TEXT_FLG = @DivText OR F.DIV2TEXT_FLG = @DivTextDate THEN NULL ELSE J.DSPORDER END DIV2_DSPORDER, " _
                        & "CONVERT(VARCHAR,B.DATE1,111) DATE1,CONVERT(VARCHAR,B.DATE2,111) DATE2, " _
                        & "CONVERT(VARCHAR,B.FIRSTRECEIVING_DT,111) FIRSTRECEIVING_DT, " _
                        & "CONVERT(VARCHAR,B.LASTRECEIVING_DT,111) LASTRECEIVING_DT, " _
                        & "B.RECIPIENT_CD,M.STAFF_NM AS RECIPIENT_NM,M.DSPORDER AS RECIPIENT_DSPORDER, " _
                        & "B.MNGSTATUS_CD,G.MNGSTATUS_NM,G.MNGSTATUS_RNM,G.DSPORDER AS MNGSTATUS_DSPORDER, " _
                        & "G.COLOR_CD_R AS MNGSTATUS_COLOR_CD_R,G.COLOR_CD_G AS MNGSTATUS_COLOR_CD_G,G.COLOR_CD_B AS MNGSTATUS_COLOR_CD_B, " _
                        & "B.KEEPLCT_CD,H.KEEPLCT_NM,H.KEEPLCT_RNM,H.DSPORDER AS KEEPLCT_DSPORDER, " _
                        & "B.DOCTOR_CD,N.STAFF_NM AS DOCTOR_NM,N.DSPORDER AS DOCTOR_DSPORDER, " _
                        & "B.MNGITEMCMB1,V.CMBCNT_NM AS MNGCMB1_NM,V.CMBCNT_RNM AS MNGCMB1_RNM,V.DSPORDER AS MNGCMB1_DSPORDER, " _
                        & "B.MNGITEMCMB2,W.CMBCNT_NM AS MNGCMB2_NM,W.CMBCNT_RNM AS MNGCMB2_RNM,W.DSPORDER AS MNGCMB2_DSPORDER, " _
                        & "B.MNGITEMTEXT1,B.MNGITEMTEXT2,B.MNGITEMCHK1,B.MNGITEMCHK2,B.MNGITEMCHK3,B.MNGITEMCHK4,B.REMARKS AS MNG_REMARKS, " _
                        & "B.VOLUMEKEY,B.PERM_PRESERV_FLG, " _
                        & "Z.VOLUMEKEY_CNT, " _
                            & "CASE WHEN B.VOLUMEKEY IS NULL THEN (CASE WHEN Z.VOLUMEKEY_CNT IS NULL THEN NULL ELSE @VolumeParent END) ELSE @VolumeChildren END VOLUMEKEY_NM, " _
                        & "C.SLIP_CD,C.LENDAIM_CD,K.LENDAIM_NM,K.LENDAIM_RNM,K.DSPORDER AS LENDAIM_DSPORDER, " _
                        & "C.LCT_CD,C.LCT_NM,L.DSPORDER AS LCT_DSPORDER, " _
                        & "CONVERT(VARCHAR,C.ISSUE_DT,111) AS ISSUE_DT, " _
                        & "CONVERT(VARCHAR,C.EXPECTBACK_DT,111) AS EXPECTBACK_DT, " _
                        & "CONVERT(VARCHAR,C.URGEDBACK_DT,111) AS URGEDBACK_DT, " _
                        & "CONVERT(VARCHAR,C.BACK_DT,111) AS BACK_DT, " _
                        & "P.STAFFDIV_CD AS BORROWER_DIV_CD,P.STAFFDIV_NM AS BORROWER_DIV_NM,P.STAFFDIV_RNM AS BORROWER_DIV_RNM,P.DSPORDER AS BORROWER_DIV_DSPORDER, " _
                        & "C.BORROWER_CD,C.BORROWER_NM,O.DSPORDER AS BORROWER_DSPORDER, " _
                        & "R.STAFFDIV_CD AS TAKER_DIV_CD,R.STAFFDIV_NM AS TAKER_DIV_NM,R.STAFFDIV_RNM AS TAKER_DIV_RNM,R.DSPORDER AS TAKER_DIV_DSPORDER, " _
                        & "C.TAKER_CD,C.TAKER_NM,Q.DSPORDER AS TAKER_DSPORDER, " _
                        & "C.LENDCLERK_CD,S.STAFF_NM AS LENDCLERK_NM,S.DSPORDER AS LENDCLERK_DSPORDER, " _
                        & "C.PERSONOFBACK_CD,C.PERSONOFBACK_NM,T.DSPORDER AS PERSONOFBACK_DSPORDER, " _
                        & "C.BACKCLERK_CD,U.STAFF_NM AS BACKCLERK_NM,U.DSPORDER AS BACKCLERK_DSPORDER,C.REMARKS AS LEND_REMARKS, " _
                        & "C.LENDCMB1,X.CMBCNT_NM AS LENDCMB1_NM,X.CMBCNT_RNM AS LENDCMB1_RNM,X.DSPORDER AS LENDCMB1_DSPORDER, " _
                        & "C.LENDCMB2,Y.CMBCNT_NM AS LENDCMB2_NM,Y.CMBCNT_RNM AS LENDCMB2_RNM,Y.DSPORDER AS LENDCMB2_DSPORDER, " _
                        & "C.LENDTEXT1,C.LENDTEXT2,C.LENDCHK1,C.LENDCHK2,C.APPOINTMENT_DT,C.APPOINTMENT_TIME,C.SUBLETTING_FLG,C.SUBLETTINGBACK_FLG, " _
                        & "F.DIV1TITLE,F.DIV1TITLE_RNM,F.DIV2TITLE,F.DIV2TITLE_RNM, " _
                        & "F.DATE1TITLE,F.DATE1TITLE_RNM,F.DATE2TITLE,F.DATE2TITLE_RNM, " _
                        & "F.MNGITEMCMB1TITLE,F.MNGITEMCMB1TITLE_RNM,F.MNGITEMCMB2TITLE,F.MNGITEMCMB2TITLE_RNM, " _
                        & "F.MNGITEMTEXT1TITLE,F.MNGITEMTEXT1TITLE_RNM,F.MNGITEMTEXT2TITLE,F.MNGITEMTEXT2TITLE_RNM, F.MNGITEMTEXT3TITLE,F.MNGITEMTEXT3TITLE_RNM, " _
                        & " F.BYOREKITITLE,F.BYOREKITITLE_RNM, " _
                        & "F.MNGITEMCHK1TITLE,F.MNGITEMCHK1TITLE_RNM,F.MNGITEMCHK1TITLE1, " _
                        & "F.MNGITEMCHK2TITLE,F.MNGITEMCHK2TITLE_RNM,F.MNGITEMCHK2TITLE1, " _
                        & "F.MNGITEMCHK3TITLE,F.MNGITEMCHK3TITLE_RNM,F.MNGITEMCHK3TITLE1, " _
                        & "F.MNGITEMCHK4TITLE,F.MNGITEMCHK4TITLE_RNM,F.MNGITEMCHK4TITLE1 " _
                    & "FROM " _
                    & "( " _
                    & "    SELECT " _
                    & "        PATIENT_NO, MNGITEM_CD, SERIAL_NO " _
                    & "    FROM LTT_RESULT_INFO " _
                    & "    WHERE USER_CD=@USER_CD " _
                    & "    AND SEARCH_NO=@SEARCH_NO " _
                    & "    GROUP BY PATIENT_NO, MNGITEM_CD, SERIAL_NO " _
                    & ") A " _
                    & "INNER JOIN LTI_MNGITEMINFO B " _
                    & "    ON A.PATIENT_NO     =B.PATIENT_NO AND A.MNGITEM_CD=B.MNGITEM_CD AND A.SERIAL_NO=B.SERIAL_NO " _
                    & "LEFT JOIN " _
                    & " ( " _
                    & "    SELECT " _
                    & "        A.PATIENT_NO, A.MNGITEM_CD, A.SERIAL_NO, A.LENDSERIAL_NO " _
                    & "        ,A.SLIP_CD,A.LENDAIM_CD,A.LCT_CD,A.LCT_NM,A.ISSUE_DT,A.EXPECTBACK_DT,A.URGEDBACK_DT,A.BACK_DT " _
                    & "        ,A.BORROWER_CD,A.BORROWER_NM,A.TAKER_CD,A.TAKER_NM " _
                    & "        ,A.LENDCLERK_CD,A.PERSONOFBACK_CD,A.PERSONOFBACK_NM,A.BACKCLERK_CD,A.REMARKS " _
                    & "        ,A.LENDCMB1,A.LENDCMB2,A.LENDTEXT1,A.LENDTEXT2,A.LENDCHK1,A.LENDCHK2,A.LASTUPDUSER_CD,A.LASTUPD_DT,A.APPOINTMENT_DT,A.APPOINTMENT_TIME,A.SUBLETTING_FLG,A.SUBLETTINGBACK_FLG " _
                    & "    FROM LTI_LENDINFO A " _
                    & "    WHERE A.BACK_DT IS NULL " _
                    & ") C                              " _
                    & "ON A.PATIENT_NO     =C.PATIENT_NO AND A.MNGITEM_CD=C.MNGITEM_CD AND A.SERIAL_NO=C.SERIAL_NO " _
                    & "LEFT JOIN QUAVOTEC_BASICINFO D        " _
                    & "ON A.PATIENT_NO     =D.PATIENT_NO " _
                    & "LEFT JOIN XTM_GENDER E           " _
                    & "ON D.GENDER_CD      =E.GENDER_CD " _
                    & "LEFT JOIN LTM_MNGITEM F          " _
                    & "ON A.MNGITEM_CD     =F.MNGITEM_CD " _
                    & "LEFT JOIN LTM_MNGITEMMNGSTATUS G " _
                    & "ON B.MNGITEM_CD     =G.MNGITEM_CD AND B.MNGSTATUS_CD=G.MNGSTATUS_CD " _
                    & "LEFT JOIN LTM_MNGITEMKEEPLCT H   " _
                    & "ON B.MNGITEM_CD     =H.MNGITEM_CD AND B.KEEPLCT_CD  =H.KEEPLCT_CD " _
                    & "LEFT JOIN LTM_DIV1 I             " _
                    & "ON B.MNGITEM_CD     =I.MNGITEM_CD AND B.DIV1_CD     =I.DIV1_CD " _
                    & "LEFT JOIN LTM_DIV2 J             " _
                    & "ON B.MNGITEM_CD     =J.MNGITEM_CD AND B.DIV2_CD     =J.DIV2_CD " _
                    & "LEFT JOIN LTM_LENDAIM K          " _
                    & "ON C.LENDAIM_CD     =K.LENDAIM_CD " _
                    & "LEFT JOIN LTM_MNGITEMLCT L       " _
                    & "ON C.LCT_CD         =L.LCT_CD " _
                    & "LEFT JOIN XTM_STAFF M            " _
                    & "ON B.RECIPIENT_CD   =M.STAFF_CD " _
                    & "LEFT JOIN XTM_STAFF N            " _
                    & "ON B.DOCTOR_CD      =N.STAFF_CD " _
                    & "LEFT JOIN XTM_STAFF O            " _
                    & "ON C.BORROWER_CD    =O.STAFF_CD " _
                    & "LEFT JOIN XTM_STAFFDIV P         " _
                    & "ON O.STAFFDIV_CD    =P.STAFFDIV_CD " _
                    & "LEFT JOIN XTM_STAFF Q            " _
                    & "ON C.TAKER_CD       =Q.STAFF_CD " _
                    & "LEFT JOIN XTM_STAFFDIV R         " _
                    & "ON Q.STAFFDIV_CD    =R.STAFFDIV_CD " _
                    & "LEFT JOIN XTM_STAFF S            " _
                    & "ON C.LENDCLERK_CD   =S.STAFF_CD " _
                    & "LEFT JOIN XTM_STAFF T            " _
                    & "ON C.PERSONOFBACK_CD=T.STAFF_CD " _
                    & "LEFT JOIN XTM_STAFF U            " _
                    & "ON C.BACKCLERK_CD   =U.STAFF_CD " _
                    & "LEFT JOIN LTM_LENDCMB V          " _
                    & "ON B.MNGITEM_CD     =V.MNGITEM_CD AND V.DIV_CD=@LENDCMB1 AND B.MNGITEMCMB1=V.CMB_CD " _
                    & "LEFT JOIN LTM_LENDCMB W          " _
                    & "ON B.MNGITEM_CD     =W.MNGITEM_CD AND W.DIV_CD=@LENDCMB2 AND B.MNGITEMCMB2=W.CMB_CD " _
                    & "LEFT JOIN LTM_LENDCMB X          " _
                    & "ON X.MNGITEM_CD     ='XX'         AND X.DIV_CD=@LENDCMB3 AND C.LENDCMB1=X.CMB_CD " _
                    & "LEFT JOIN LTM_LENDCMB Y          " _
                    & "ON Y.MNGITEM_CD     ='XX'         AND Y.DIV_CD=@LENDCMB4 AND C.LENDCMB2=Y.CMB_CD " _
                    & "LEFT JOIN " _
                    & " ( " _
                    & "    SELECT PATIENT_NO, MNGITEM_CD, VOLUMEKEY, COUNT(*) AS VOLUMEKEY_CNT " _
                    & "    FROM LTI_MNGITEMINFO " _
                    & "    GROUP BY PATIENT_NO, MNGITEM_CD, VOLUMEKEY " _
                    & ") Z                              " _
                    & "ON A.PATIENT_NO     =Z.PATIENT_NO AND A.MNGITEM_CD=Z.MNGITEM_CD AND A.SERIAL_NO=Z.VOLUMEKEY  " _
                    & " ORDER BY A.PATIENT_NO,A.MNGITEM_CD,A.SERIAL_NO", False)
                    ' The full-select type adds the nine parameters this query references beyond
                    ' user and search number.
                    Call setSqlparam(db, Enum_SqlParam.sqlSelMain_All)
                    .execQueryDa(tbl001Data)
                    ' Without the new-row placeholder, Rows.Count equals the number of data rows,
                    ' which setKensu and the first-row selection below rely on.
                    dgv001LSR010F060.AllowUserToAddRows = False
                    ' Birthday formatting is applied to the table before it is bound, so the grid
                    ' receives the formatted values.
                    Call setBirthDayFormat(tbl001Data)
                    ' The grid gets an independent copy because tbl001Data is disposed in Finally.
                    ' setRecordDel and chkFindRecord later read this copy through DataSource.
                    dgv001LSR010F060.DataSource = tbl001Data.Copy()

                End With
            End Using

            ' Count and colours run after binding because both read the grid's rows.
            Call setKensu()
            Call setGridColor()

            ' Guards the empty case, where Rows(0) would throw.
            If dgv001LSR010F060.Rows.Count > 0 Then
                dgv001LSR010F060.CurrentCell = dgv001LSR010F060.Rows(0).Cells(0)
                dgv001LSR010F060.FirstDisplayedScrollingRowIndex = 0
            End If

            Return True

        Catch ex As Exception
            ' Rethrow keeps the original stack trace for the caller.
            Throw
        Finally
            ' Only the fetched table is disposed here; the bound copy stays with the grid.
            If tbl001Data IsNot Nothing Then
                tbl001Data.Dispose()
            End If

            tbl001Data = Nothing
            Me.ResumeLayout()
        End Try
    End Function

    ''' <summary>
    ''' Shows the grid row count with a thousands separator, for example 1234 rows become "1,234".
    ''' </summary>
    Private Sub setKensu()
        log(logLevel.DBG, "setKensu", "件数セット START")
        Try
            If dgv001LSR010F060.Rows.Count > 0 Then
                lbl017LSR000F020.Text = Format(dgv001LSR010F060.Rows.Count, "#,###")
            Else
                ' Needed because the "#,###" pattern renders zero as an empty string.
                lbl017LSR000F020.Text = "0"
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Counts the key rows that GridSet starts from, before its lookup joins, and rejects the
    ''' search when there are too many. For example, with a limit of 1000, 1000 rows pass and 1001
    ''' rows show message E0017 and return False.
    ''' </summary>
    Private Function chkKensu() As Boolean
        log(logLevel.DBG, "chkKensu", "表示件数チェック START")
        Dim tblKensu As DataTable = Nothing
        Try
            tblKensu = New DataTable

            'データ取得
            Using db As New TELREMEX.clsDB(ctlConfigData, False)
                With db
                    .setSQLDa(
                        "SELECT A.PATIENT_NO,A.MNGITEM_CD,A.SERIAL_NO " _
                        & "FROM " _
                        & "( " _
                        & "    SELECT " _
                        & "        PATIENT_NO, MNGITEM_CD, SERIAL_NO " _
                        & "    FROM LTT_RESULT_INFO " _
                        & "    WHERE USER_CD=@USER_CD " _
                        & "    AND SEARCH_NO=@SEARCH_NO " _
                        & "    GROUP BY PATIENT_NO, MNGITEM_CD, SERIAL_NO " _
                        & ") A " _
                        & "INNER JOIN LTI_MNGITEMINFO B " _
                        & "    ON A.PATIENT_NO     =B.PATIENT_NO AND A.MNGITEM_CD=B.MNGITEM_CD AND A.SERIAL_NO=B.SERIAL_NO" _
                        & " ORDER BY A.PATIENT_NO,A.MNGITEM_CD,A.SERIAL_NO", False)
                    ' The count type sets only the user and search-number parameters, which is all
                    ' this query uses.
                    Call setSqlparam(db, Enum_SqlParam.sqlSelMain_All_Cnt)
                    .execQueryDa(tblKensu)

                    ' The limit comes from environment setting ENV_00055 and is converted with
                    ' CLng each time it is used. The comparison is strictly greater-than, so a
                    ' count equal to the limit is accepted.
                    If tblKensu.Rows.Count > CLng(ctlEnvData.getEnv(Enum_ENV.ENV_00055)) Then
                        showMsg("E0017", "表示件数が" & CStr(CLng(ctlEnvData.getEnv(Enum_ENV.ENV_00055))) & "件を", "条件を見直し、再度検索してください。")
                        Return False
                    End If
                    Return True
                End With
            End Using

        Catch ex As Exception
            Throw
        Finally
            ' Runs on the early Return False as well, so the count table is always released.
            If tblKensu IsNot Nothing Then
                tblKensu.Dispose()
            End If
            tblKensu = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Each parameter is declared with its database type through setParamDa before setValDa assigns
    ''' its value. pType decides whether only the shared pair or the full set is added.
    ''' </summary>
    Private Sub setSqlparam(ByVal db As TELREMEX.clsDB, ByVal pType As Enum_SqlParam)
        log(logLevel.DBG, "setSqlparam", "SQLパラメータセット START")

        Try

            With db
                'パラメータセット
                .setParamDa("@USER_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParamDa("@SEARCH_NO", clsDB.Enum_dbType.dbNumeric)
                ' User code and search number together select this user's saved rows in
                ' LTT_RESULT_INFO. Both queries filter on them.
                .setValDa("@USER_CD", _userID)
                .setValDa("@SEARCH_NO", pValueSearchNo, False)


                ' The count query does not reference the remaining parameters, so they are added
                ' only for the full select.
                If pType = Enum_SqlParam.sqlSelMain_All Then
                    .setParamDa("@CHK", clsDB.Enum_dbType.dbNumeric)
                    .setParamDa("@LENDCMB1", clsDB.Enum_dbType.dbNVarChar)
                    .setParamDa("@LENDCMB2", clsDB.Enum_dbType.dbNVarChar)
                    .setParamDa("@LENDCMB3", clsDB.Enum_dbType.dbNVarChar)
                    .setParamDa("@LENDCMB4", clsDB.Enum_dbType.dbNVarChar)
                    .setParamDa("@DivText", clsDB.Enum_dbType.dbNVarChar)
                    .setParamDa("@DivTextDate", clsDB.Enum_dbType.dbNVarChar)
                    .setParamDa("@VolumeParent", clsDB.Enum_dbType.dbNVarChar)
                    .setParamDa("@VolumeChildren", clsDB.Enum_dbType.dbNVarChar)

                    ' CInt(True) is -1 in Visual Basic, so every row's SELECTED column starts as
                    ' -1.
                    .setValDa("@CHK", CInt(True), False)
                    ' The four lending-combo division codes are passed as strings to compare with
                    ' LTM_LENDCMB.DIV_CD. Values 1 and 2 go with the item's own combos, and 3 and
                    ' 4 go with the shared 'XX' ones.
                    .setValDa("@LENDCMB1", CStr(Enum_Div.LendCmb1))
                    .setValDa("@LENDCMB2", CStr(Enum_Div.LendCmb2))
                    .setValDa("@LENDCMB3", CStr(Enum_Div.LendCmb3))
                    .setValDa("@LENDCMB4", CStr(Enum_Div.LendCmb4))
                    ' When an item's DIV1TEXT_FLG or DIV2TEXT_FLG equals either of these values,
                    ' the query shows the stored code itself as the name and returns a null
                    ' display order.
                    .setValDa("@DivText", CStr(Enum_Text.Text1))
                    .setValDa("@DivTextDate", CStr(Enum_Text.Text2))
                    ' These labels fill VOLUMEKEY_NM. A row with its own VOLUMEKEY gets the
                    ' children label. A row without one gets the parent label only when another
                    ' row's VOLUMEKEY equals its SERIAL_NO; otherwise VOLUMEKEY_NM is null.
                    .setValDa("@VolumeParent", ctlEnvData.getEnv(Enum_ENV.ENV_00201))
                    .setValDa("@VolumeChildren", ctlEnvData.getEnv(Enum_ENV.ENV_00202))
                End If
            End With
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Marks matching rows of the bound table as deleted. An empty item code or a zero serial acts
    ''' as a wildcard. For example, ("P1") deletes every row of P1, and ("P1","M1",3) deletes only
    ''' serial 3 of item M1. A non-zero lend serial also requires LENDSERIAL_NO to be non-null and
    ''' equal.
    ''' </summary>
    Private Sub setRecordDel(ByVal pPatientNo As String, Optional ByVal pMngitem As String = Nothing, Optional ByVal pSerial As Integer = 0, Optional ByVal pLednSerial As Integer = 0)
        log(logLevel.DBG, "setRecordDel", "一覧を削除 START")

        Try
            For Each row As DataRow In (CType(dgv001LSR010F060.DataSource, DataTable)).Rows
                ' Rows already marked deleted are skipped, since reading their field values
                ' throws.
                If row.RowState = DataRowState.Deleted Then
                Else
                    ' The empty Then keeps a row when any supplied key part differs, so only rows
                    ' matching every supplied part reach Delete. Serial numbers are compared as
                    ' doubles parsed from the cell text.
                    If (row("PATIENT_NO").ToString <> pPatientNo) OrElse _
                        (Not String.IsNullOrEmpty(pMngitem) AndAlso row("MNGITEM_CD").ToString <> pMngitem) OrElse _
                        (Not pSerial.Equals(0) AndAlso CDbl(row("SERIAL_NO").ToString) <> pSerial) OrElse _
                        (Not pLednSerial.Equals(0) AndAlso (IsDBNull(row("LENDSERIAL_NO")) OrElse CDbl(row("LENDSERIAL_NO").ToString) <> pLednSerial)) Then
                    Else
                        row.Delete()
                    End If
                End If
            Next

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Writes its result into pFrom by reference. Nothing, a non-date value, or Date.MinValue
    ''' yields Nothing. With an empty format the text is the getGengoHalf prefix, the two-digit
    ''' JapaneseCalendar year (year 5 becomes "05"), then the month and day. Otherwise the date's
    ''' ToString(pFormat) is used.
    ''' </summary>
    Private Sub setDateObject(ByRef pFrom As Object, ByVal pSetValue As Object, ByVal pFormat As String)
        log(logLevel.DBG, "setDateObject", "日付を設定 START")
        Dim oCalender As BRIVIVEL.clsCalender = Nothing
        Dim oclsjpcalendar As Globalization.JapaneseCalendar = Nothing
        Try
            oCalender = New BRIVIVEL.clsCalender
            oclsjpcalendar = New Globalization.JapaneseCalendar

            If pSetValue IsNot Nothing _
                AndAlso IsDate(pSetValue) _
                AndAlso Not CDate(pSetValue).Equals(Date.MinValue) Then

                If String.IsNullOrEmpty(pFormat) Then
                    pFrom = oCalender.getGengoHalf(CDate(pSetValue)) & oclsjpcalendar.GetYear(CDate(pSetValue)).ToString("00") & _
                        "/" & Format(CDate(pSetValue), "MM/dd")
                Else
                    pFrom = (CDate(pSetValue)).ToString(pFormat)
                End If

            Else
                pFrom = Nothing
            End If

        Catch ex As Exception
            Throw
        Finally
            ' Only the calendar helper is disposed; the JapaneseCalendar reference is simply
            ' cleared.
            If oCalender IsNot Nothing Then
                oCalender.Dispose()
            End If
            oCalender = Nothing
            oclsjpcalendar = Nothing

        End Try
    End Sub

    ''' <summary>
    ''' Returns True when at least one bound row matches the supplied key parts, and empty parts are
    ''' left out of the filter. For example, ("P1","M1","3") builds PATIENT_NO='…' AND
    ''' MNGITEM_CD='…' AND SERIAL_NO=3.
    ''' </summary>
    Private Function chkFindRecord(ByVal pPatientNo As String, Optional ByVal pMngitemCd As String = Nothing, Optional ByVal pSerialNo As String = Nothing, Optional ByVal pLendSerialNo As String = Nothing) As Boolean
        log(logLevel.DBG, "chkFindRecord", "件数チェック START")
        Try
            Dim sWhere As String = Nothing
            ' String keys pass through cliCom.getDtItmValue and are quoted. The serial numbers
            ' below are inserted unquoted, so they must be numeric text for the filter to parse.
            sWhere = "PATIENT_NO='" & cliCom.getDtItmValue(pPatientNo) & "'"
            If Not String.IsNullOrEmpty(pMngitemCd) Then
                sWhere = sWhere & " AND MNGITEM_CD='" & cliCom.getDtItmValue(pMngitemCd) & "'"
            End If
            If Not String.IsNullOrEmpty(pSerialNo) Then
                sWhere = sWhere & " AND SERIAL_NO=" & pSerialNo & ""
            End If
            If Not String.IsNullOrEmpty(pLendSerialNo) Then
                sWhere = sWhere & " AND LENDSERIAL_NO=" & pLendSerialNo & ""
            End If


            ' DataTable.Select with only a filter searches current rows, so rows already deleted
            ' by setRecordDel are not found. A table must already have been bound by GridSet.
            Dim Rows() As DataRow = (CType(dgv001LSR010F060.DataSource, DataTable)).Select(sWhere)

            If Rows.Length > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

End Class
