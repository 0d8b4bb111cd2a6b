Option Explicit On

Imports TELREMEX

Partial Public Class LSR010F080
    Inherits LSR000F020

    '----------------------------------------------------------------------
    '　機能：一覧セット
    '　引数：無し
    '　戻値：無し
    '----------------------------------------------------------------------
    Private Function GridSet() As Boolean
        ' Returns True once the grid is loaded, and False only when pValueSearchMode matches
        ' none of the three modes. Any exception is rethrown to the caller rather than turned
        ' into False.
        log(clsSysMst.logLevel.DBG, "GridSet", "一覧セット START")

        ' Layout stays suspended while the data source, row count, colours and current cell
        ' change. The matching ResumeLayout sits in Finally, so it also runs on the early
        ' Return False and when an exception is rethrown.
        Me.SuspendLayout()

        ' Assigned in exactly one of the three mode branches. The Case Else branch returns before
        ' strSQL is read, so it is never used unassigned. The text is built only from fixed
        ' literals. Values such as the user code and search number enter through the @ names,
        ' which setSqlparam supplies on clsDB. In every statement, XTM_STAFF is joined under
        ' separate aliases, one per staff role. The lookups X and Y match MNGITEM_CD 'XX', while V
        ' and W match the record's own item code.
        Dim strSQL As String
        ' Starts as Nothing so the check in Finally is valid even if the table was never
        ' created.
        Dim dtb As DataTable = Nothing

        ' The Catch only rethrows, so this block exists for its Finally. When an exception is
        ' thrown inside the Using block, clsDB is disposed first, as the exception leaves Using.
        ' Finally then disposes dtb and resumes layout. The same order holds for the early Return
        ' False in Case Else. In each case the caller sees True, False or the original exception,
        ' and the form is not left with layout suspended.
        Try
            ' Created empty, with no columns. Its columns come from the SELECT list of whichever
            ' statement runs. The alias names there, such as MNG_COLOR_CD_R, BIRTH_DT_WST or
            ' LEND_REMARKS, therefore become the column names in the table and in the copy the
            ' grid is bound to. Renaming or dropping an alias in one statement gives that mode a
            ' different set of columns from the other two.
            dtb = New DataTable

            '読込件数に満たない場合に備え、テーブルクリアしておく
            dgv001LSR010F080.DataSource = Nothing

            ' The connection is only needed while the table is filled. The grid is bound
            ' inside the Using block, but the row count, colouring and focus steps run after
            ' it, so they must not use clsDB.
            Using clsDB As New clsDB(clsSysMst.ctlConfigData, False)
                ' SQL文を設定する
                Select Case pValueSearchMode
                    ' Shows every loan of each record the search matched. The subquery groups
                    ' LTT_RESULT_INFO by patient, item and serial, so a record stored several
                    ' times in the search result counts once. The inner join to LTI_LENDINFO then
                    ' yields one row per loan of that record. For example, say the result holds
                    ' loans 1 and 2 of one record, and that record has loans 1, 2 and 3. The
                    ' grouping gives one row and the join gives three grid rows. A record with no
                    ' row in LTI_LENDINFO gives no grid row, because that join is INNER.
                    Case Enum_LSR010F080_SearchMode.M_DEF_SEARCHMODE_ALL
                        ' Every table after LTI_LENDINFO is joined with LEFT JOIN, so a missing
                        ' patient, master or staff row leaves its columns NULL instead of dropping
                        ' the loan. CONVERT style 111 returns dates as yyyy/mm/dd text, so these
                        ' columns reach the table as strings. BIRTH_DT is returned twice, the
                        ' second time as BIRTH_DT_WST. When the item's text flag equals @DivText
                        ' or @DivTextDate, the CASE columns show the stored DIV1_CD or DIV2_CD as
                        ' both name and short name, with a NULL display order. For example, flag
                        ' @DivText and DIV1_CD 'A' gives DIV1_NM 'A'. Otherwise the names come
                        ' from LTM_DIV1 or LTM_DIV2.
                        strSQL = " SELECT @CHK AS SELECTED, " _
                            & "A.PATIENT_NO,A.MNGITEM_CD,A.SERIAL_NO," _
                            & "B.LENDSERIAL_NO,D.BYOREKI_NO, " _
                            & "C.PATIENT_KNM,C.PATIENT_NM,C.PREVIOUS1_NM,C.PREVIOUS1_KNM,C.PREVIOUS2_NM,C.PREVIOUS2_KNM,C.GENDER_CD,E.GENDER_NM, " _
                            & "CONVERT(VARCHAR,C.BIRTH_DT, 111) AS BIRTH_DT, " _
                            & "CONVERT(VARCHAR,C.BIRTH_DT, 111) AS BIRTH_DT_WST, " _
                            & "CONVERT(VARCHAR,C.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT, " _
                            & "CONVERT(VARCHAR,C.LASTHSPVST_DT,111) AS LASTHSPVST_DT, " _
                            & "CONVERT(VARCHAR,C.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT, " _
                            & "C.REMARKS AS PATIENT_REMARKS, " _
                            & "F.MNGITEM_NM,F.MNGITEM_RNM,F.DSPORDER AS MNG_DSPORDER, " _
                            & "F.COLOR_CD_R AS MNG_COLOR_CD_R,F.COLOR_CD_G AS MNG_COLOR_CD_G,F.COLOR_CD_B AS MNG_COLOR_CD_B, " _
                            & "D.DIV1_CD, " _
                            & "CASE WHEN F.DIV1TEXT_FLG = @DivText OR F.DIV1TEXT_FLG = @DivTextDate THEN D.DIV1_CD " _
                            & "ELSE I.DIV1_NM END DIV1_NM, " _
                            & "CASE WHEN F.DIV1TEXT_FLG = @DivText OR F.DIV1TEXT_FLG = @DivTextDate THEN D.DIV1_CD " _
                            & "ELSE I.DIV1_RNM END DIV1_RNM, " _
                            & "CASE WHEN F.DIV1TEXT_FLG = @DivText OR F.DIV1TEXT_FLG = @DivTextDate THEN NULL " _
                            & "ELSE I.DSPORDER END DIV1_DSPORDER, " _
                            & "D.DIV2_CD, " _
                            & "CASE WHEN F.DIV2TEXT_FLG = @DivText OR F.DIV2TEXT_FLG = @DivTextDate THEN D.DIV2_CD " _
                            & "ELSE J.DIV2_NM END DIV2_NM, " _
                            & "CASE WHEN F.DIV2TEXT_FLG = @DivText OR F.DIV2TEXT_FLG = @DivTextDate THEN D.DIV2_CD " _
                            & "ELSE J.DIV2_RNM END DIV2_RNM, " _
                            & "CASE WHEN F.DIV2TEXT_FLG = @DivText OR F.DIV2TEXT_FLG = @DivTextDate THEN NULL " _
                            & "ELSE J.DSPORDER END DIV2_DSPORDER, " _
                            & "CONVERT(VARCHAR,D.DATE1,111) DATE1," _
                            & "CONVERT(VARCHAR,D.DATE2,111) DATE2, " _
                            & "CONVERT(VARCHAR,D.FIRSTRECEIVING_DT,111) FIRSTRECEIVING_DT, " _
                            & "CONVERT(VARCHAR,D.LASTRECEIVING_DT,111) LASTRECEIVING_DT, " _
                            & "D.RECIPIENT_CD,M.STAFF_NM AS RECIPIENT_NM,M.DSPORDER AS RECIPIENT_DSPORDER, " _
                            & "D.MNGSTATUS_CD,G.MNGSTATUS_NM,G.MNGSTATUS_RNM,G.DSPORDER AS MNGSTATUS_DSPORDER, " _
                            & "G.COLOR_CD_R AS MNGSTATUS_COLOR_CD_R, " _
                            & "G.COLOR_CD_G AS MNGSTATUS_COLOR_CD_G, " _
                            & "G.COLOR_CD_B AS MNGSTATUS_COLOR_CD_B, " _
                            & "D.KEEPLCT_CD,H.KEEPLCT_NM,H.KEEPLCT_RNM,H.DSPORDER AS KEEPLCT_DSPORDER, " _
                            & "D.DOCTOR_CD,N.STAFF_NM AS DOCTOR_NM,N.DSPORDER AS DOCTOR_DSPORDER, " _
                            & "D.MNGITEMCMB1,V.CMBCNT_NM AS MNGCMB1_NM,V.CMBCNT_RNM AS MNGCMB1_RNM,V.DSPORDER AS MNGCMB1_DSPORDER, " _
                            & "D.MNGITEMCMB2,W.CMBCNT_NM AS MNGCMB2_NM,W.CMBCNT_RNM AS MNGCMB2_RNM,W.DSPORDER AS MNGCMB2_DSPORDER, " _
                            & "D.MNGITEMTEXT1,D.MNGITEMTEXT2, " _
                            & "D.MNGITEMCHK1,D.MNGITEMCHK2,D.MNGITEMCHK3,D.MNGITEMCHK4,D.REMARKS AS MNG_REMARKS,D.PERM_PRESERV_FLG, " _
                            & "B.SLIP_CD,B.LENDAIM_CD,K.LENDAIM_NM,K.LENDAIM_RNM,K.DSPORDER AS LENDAIM_DSPORDER, " _
                            & "B.LCT_CD,B.LCT_NM,L.DSPORDER AS LCT_DSPORDER, " _
                            & "CONVERT(VARCHAR,B.ISSUE_DT,111) AS ISSUE_DT, " _
                            & "CONVERT(VARCHAR,B.EXPECTBACK_DT,111) AS EXPECTBACK_DT, " _
                            & "CONVERT(VARCHAR,B.URGEDBACK_DT,111) AS URGEDBACK_DT, " _
                            & "CONVERT(VARCHAR,B.BACK_DT,111) AS BACK_DT, " _
                            & "P.STAFFDIV_CD AS BORROWER_DIV_CD,P.STAFFDIV_NM AS BORROWER_DIV_NM, " _
                            & "P.STAFFDIV_RNM AS BORROWER_DIV_RNM,P.DSPORDER AS BORROWER_DIV_DSPORDER, " _
                            & "B.BORROWER_CD,B.BORROWER_NM,O.DSPORDER AS BORROWER_DSPORDER, " _
                            & "R.STAFFDIV_CD AS TAKER_DIV_CD,R.STAFFDIV_NM AS TAKER_DIV_NM, " _
                            & "R.STAFFDIV_RNM AS TAKER_DIV_RNM,R.DSPORDER AS TAKER_DIV_DSPORDER, " _
                            & "B.TAKER_CD,B.TAKER_NM,Q.DSPORDER AS TAKER_DSPORDER, " _
                            & "B.LENDCLERK_CD,S.STAFF_NM AS LENDCLERK_NM,S.DSPORDER AS LENDCLERK_DSPORDER, " _
                            & "B.PERSONOFBACK_CD,B.PERSONOFBACK_NM,T.DSPORDER AS PERSONOFBACK_DSPORDER, " _
                            & "B.BACKCLERK_CD,U.STAFF_NM AS BACKCLERK_NM,U.DSPORDER AS BACKCLERK_DSPORDER,B.REMARKS AS LEND_REMARKS, " _
                            & "B.LENDCMB1,X.CMBCNT_NM AS LENDCMB1_NM,X.CMBCNT_RNM AS LENDCMB1_RNM,X.DSPORDER AS LENDCMB1_DSPORDER, " _
                            & "B.LENDCMB2,Y.CMBCNT_NM AS LENDCMB2_NM,Y.CMBCNT_RNM AS LENDCMB2_RNM,Y.DSPORDER AS LENDCMB2_DSPORDER, " _
                            & "B.LENDTEXT1,B.LENDTEXT2,B.LENDCHK1,B.LENDCHK2,B.APPOINTMENT_DT,B.APPOINTMENT_TIME,B.SUBLETTING_FLG,B.SUBLETTINGBACK_FLG, " _
                            & "DIV1TITLE,DIV1TITLE_RNM, " _
                            & "DIV2TITLE,DIV2TITLE_RNM, " _
                            & "DATE1TITLE,DATE1TITLE_RNM, " _
                            & "DATE2TITLE,DATE2TITLE_RNM, " _
                            & "F.MNGITEMCMB1TITLE,F.MNGITEMCMB1TITLE_RNM, " _
                            & "F.MNGITEMCMB2TITLE,F.MNGITEMCMB2TITLE_RNM, " _
                            & "F.MNGITEMTEXT1TITLE,F.MNGITEMTEXT1TITLE_RNM, " _
                            & "F.MNGITEMTEXT2TITLE,F.MNGITEMTEXT2TITLE_RNM, " _
                            & "F.MNGITEMTEXT3TITLE,F.MNGITEMTEXT3TITLE_RNM,  " _
                            & "F.BYOREKITITLE,F.BYOREKITITLE_RNM, " _
                            & "F.MNGITEMCHK1TITLE,F.MNGITEMCHK1TITLE_RNM,F.MNGITEMCHK1TITLE1, " _
                            & "F.MNGITEMCHK2TITLE,F.MNGITEMCHK2TITLE_RNM,F.MNGITEMCHK2TITLE1, " _
                            & "F.MNGITEMCHK3TITLE,F.MNGITEMCHK3TITLE_RNM,F.MNGITEMCHK3TITLE1, " _
                            & "F.MNGITEMCHK4TITLE,F.MNGITEMCHK4TITLE_RNM,F.MNGITEMCHK4TITLE1 " _
                      & "FROM ( " _
                          & "    SELECT         PATIENT_NO, MNGITEM_CD, SERIAL_NO " _
                          & "    FROM LTT_RESULT_INFO " _
                          & "    WHERE USER_CD=@USER_CD " _
                          & "    AND SEARCH_NO=@SEARCH_NO " _
                          & "    GROUP BY PATIENT_NO, MNGITEM_CD, SERIAL_NO " _
                      & ") A INNER JOIN LTI_LENDINFO B" _
                      & "        ON A.PATIENT_NO     =B.PATIENT_NO AND A.MNGITEM_CD=B.MNGITEM_CD AND A.SERIAL_NO=B.SERIAL_NO" _
                      & " LEFT JOIN QUAVOTEC_BASICINFO C        ON A.PATIENT_NO     =C.PATIENT_NO" _
                      & " LEFT JOIN LTI_MNGITEMINFO D      ON B.PATIENT_NO     =D.PATIENT_NO AND B.MNGITEM_CD=D.MNGITEM_CD AND B.SERIAL_NO=D.SERIAL_NO" _
                      & " LEFT JOIN XTM_GENDER E           ON C.GENDER_CD      =E.GENDER_CD" _
                      & " LEFT JOIN LTM_MNGITEM F          ON A.MNGITEM_CD     =F.MNGITEM_CD" _
                      & " LEFT JOIN LTM_MNGITEMMNGSTATUS G ON D.MNGITEM_CD     =G.MNGITEM_CD AND D.MNGSTATUS_CD=G.MNGSTATUS_CD" _
                      & " LEFT JOIN LTM_MNGITEMKEEPLCT H   ON D.MNGITEM_CD     =H.MNGITEM_CD AND D.KEEPLCT_CD  =H.KEEPLCT_CD" _
                      & " LEFT JOIN LTM_DIV1 I             ON D.MNGITEM_CD     =I.MNGITEM_CD AND D.DIV1_CD     =I.DIV1_CD" _
                      & " LEFT JOIN LTM_DIV2 J             ON D.MNGITEM_CD     =J.MNGITEM_CD AND D.DIV2_CD     =J.DIV2_CD" _
                      & " LEFT JOIN LTM_LENDAIM K          ON B.LENDAIM_CD     =K.LENDAIM_CD" _
                      & " LEFT JOIN LTM_MNGITEMLCT L       ON B.LCT_CD         =L.LCT_CD" _
                      & " LEFT JOIN XTM_STAFF M            ON D.RECIPIENT_CD   =M.STAFF_CD" _
                      & " LEFT JOIN XTM_STAFF N            ON D.DOCTOR_CD      =N.STAFF_CD" _
                      & " LEFT JOIN XTM_STAFF O            ON B.BORROWER_CD    =O.STAFF_CD" _
                      & " LEFT JOIN XTM_STAFFDIV P         ON O.STAFFDIV_CD    =P.STAFFDIV_CD" _
                      & " LEFT JOIN XTM_STAFF Q            ON B.TAKER_CD       =Q.STAFF_CD" _
                      & " LEFT JOIN XTM_STAFFDIV R         ON Q.STAFFDIV_CD    =R.STAFFDIV_CD" _
                      & " LEFT JOIN XTM_STAFF S            ON B.LENDCLERK_CD   =S.STAFF_CD" _
                      & " LEFT JOIN XTM_STAFF T            ON B.PERSONOFBACK_CD=T.STAFF_CD" _
                      & " LEFT JOIN XTM_STAFF U            ON B.BACKCLERK_CD   =U.STAFF_CD" _
                      & " LEFT JOIN LTM_LENDCMB V          ON D.MNGITEM_CD     =V.MNGITEM_CD AND V.DIV_CD=@LENDCMB1 AND D.MNGITEMCMB1=V.CMB_CD" _
                      & " LEFT JOIN LTM_LENDCMB W          ON D.MNGITEM_CD     =W.MNGITEM_CD AND W.DIV_CD=@LENDCMB2 AND D.MNGITEMCMB2=W.CMB_CD" _
                      & " LEFT JOIN LTM_LENDCMB X          ON X.MNGITEM_CD     ='XX'         AND X.DIV_CD=@LENDCMB3 AND B.LENDCMB1=X.CMB_CD" _
                      & " LEFT JOIN LTM_LENDCMB Y          ON Y.MNGITEM_CD     ='XX'         AND Y.DIV_CD=@LENDCMB4 AND B.LENDCMB2=Y.CMB_CD" _
                      & " ORDER BY A.PATIENT_NO,A.MNGITEM_CD,A.SERIAL_NO,B.LENDSERIAL_NO"

                        ' The SQL is placed on clsDB first. setSqlparam then adds the
                        ' parameters for the same instance. Every @ name used in the statement
                        ' (@CHK, @USER_CD, @SEARCH_NO, @DivText, @DivTextDate, @LENDCMB1 to
                        ' @LENDCMB4) has to be supplied under the sqlSelMain_All key.
                        clsDB.setSQLDa(strSQL, False)

                        'SQLパラメータ取得
                        setSqlparam(clsDB, Enum_SqlParam.sqlSelMain_All)

                    ' Only the loans stored in the search result, not every loan of the
                    ' record.
                    Case Enum_LSR010F080_SearchMode.M_DEF_SEARCHMODE_CONFIDENTIAL
                        ' Unlike the all-loans query, the subquery is not grouped. It joins on
                        ' LENDSERIAL_NO as well, so only the loans named in LTT_RESULT_INFO
                        ' are shown. If the same patient, item, serial and loan key is stored
                        ' twice for this user and search number, it gives two grid rows. The
                        ' column list matches the all-loans query, so the grid layout is the
                        ' same in every mode. Adding or removing a column here means changing
                        ' all three statements.
                        strSQL = " SELECT @CHK AS SELECTED, " _
                            & "A.PATIENT_NO,A.MNGITEM_CD,A.SERIAL_NO,A.LENDSERIAL_NO,D.BYOREKI_NO, " _
                            & "C.PATIENT_KNM,C.PATIENT_NM,C.PREVIOUS1_NM,C.PREVIOUS1_KNM,C.PREVIOUS2_NM,C.PREVIOUS2_KNM,C.GENDER_CD,E.GENDER_NM, " _
                            & "CONVERT(VARCHAR,C.BIRTH_DT, 111) AS BIRTH_DT, " _
                            & "CONVERT(VARCHAR,C.BIRTH_DT, 111) AS BIRTH_DT_WST, " _
                            & "CONVERT(VARCHAR,C.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT, " _
                            & "CONVERT(VARCHAR,C.LASTHSPVST_DT,111) AS LASTHSPVST_DT, " _
                            & "CONVERT(VARCHAR,C.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT, " _
                            & "C.REMARKS AS PATIENT_REMARKS, " _
                            & "F.MNGITEM_NM,F.MNGITEM_RNM,F.DSPORDER AS MNG_DSPORDER, " _
                            & "F.COLOR_CD_R AS MNG_COLOR_CD_R,F.COLOR_CD_G AS MNG_COLOR_CD_G,F.COLOR_CD_B AS MNG_COLOR_CD_B, " _
                            & "D.DIV1_CD, " _
                            & "CASE WHEN F.DIV1TEXT_FLG = @DivText OR F.DIV1TEXT_FLG = @DivTextDate THEN D.DIV1_CD " _
                            & "ELSE I.DIV1_NM END DIV1_NM, " _
                            & "CASE WHEN F.DIV1TEXT_FLG = @DivText OR F.DIV1TEXT_FLG = @DivTextDate THEN D.DIV1_CD " _
                            & "ELSE I.DIV1_RNM END DIV1_RNM, " _
                            & "CASE WHEN F.DIV1TEXT_FLG = @DivText OR F.DIV1TEXT_FLG = @DivTextDate THEN NULL " _
                            & "ELSE I.DSPORDER END DIV1_DSPORDER, " _
                            & "D.DIV2_CD, " _
                            & "CASE WHEN F.DIV2TEXT_FLG = @DivText OR F.DIV2TEXT_FLG = @DivTextDate THEN D.DIV2_CD " _
                            & "ELSE J.DIV2_NM END DIV2_NM, " _
                            & "CASE WHEN F.DIV2TEXT_FLG = @DivText OR F.DIV2TEXT_FLG = @DivTextDate THEN D.DIV2_CD " _
                            & "ELSE J.DIV2_RNM END DIV2_RNM, " _
                            & "CASE WHEN F.DIV2TEXT_FLG = @DivText OR F.DIV2TEXT_FLG = @DivTextDate THEN NULL " _
                            & "ELSE J.DSPORDER END DIV2_DSPORDER, " _
                            & "CONVERT(VARCHAR,D.DATE1,111) DATE1," _
                            & "CONVERT(VARCHAR,D.DATE2,111) DATE2, " _
                            & "CONVERT(VARCHAR,D.FIRSTRECEIVING_DT,111) FIRSTRECEIVING_DT, " _
                            & "CONVERT(VARCHAR,D.LASTRECEIVING_DT,111) LASTRECEIVING_DT, " _
                            & "D.RECIPIENT_CD,M.STAFF_NM AS RECIPIENT_NM,M.DSPORDER AS RECIPIENT_DSPORDER, " _
                            & "D.MNGSTATUS_CD,G.MNGSTATUS_NM,G.MNGSTATUS_RNM,G.DSPORDER AS MNGSTATUS_DSPORDER, " _
                            & "G.COLOR_CD_R AS MNGSTATUS_COLOR_CD_R, " _
                            & "G.COLOR_CD_G AS MNGSTATUS_COLOR_CD_G, " _
                            & "G.COLOR_CD_B AS MNGSTATUS_COLOR_CD_B, " _
                            & "D.KEEPLCT_CD,H.KEEPLCT_NM,H.KEEPLCT_RNM,H.DSPORDER AS KEEPLCT_DSPORDER, " _
                            & "D.DOCTOR_CD,N.STAFF_NM AS DOCTOR_NM,N.DSPORDER AS DOCTOR_DSPORDER, " _
                            & "D.MNGITEMCMB1,V.CMBCNT_NM AS MNGCMB1_NM,V.CMBCNT_RNM AS MNGCMB1_RNM,V.DSPORDER AS MNGCMB1_DSPORDER, " _
                            & "D.MNGITEMCMB2,W.CMBCNT_NM AS MNGCMB2_NM,W.CMBCNT_RNM AS MNGCMB2_RNM,W.DSPORDER AS MNGCMB2_DSPORDER, " _
                            & "D.MNGITEMTEXT1,D.MNGITEMTEXT2, " _
                            & "D.MNGITEMCHK1,D.MNGITEMCHK2,D.MNGITEMCHK3,D.MNGITEMCHK4,D.REMARKS AS MNG_REMARKS,D.PERM_PRESERV_FLG, " _
                            & "B.SLIP_CD,B.LENDAIM_CD,K.LENDAIM_NM,K.LENDAIM_RNM,K.DSPORDER AS LENDAIM_DSPORDER, " _
                            & "B.LCT_CD,B.LCT_NM,L.DSPORDER AS LCT_DSPORDER, " _
                            & "CONVERT(VARCHAR,B.ISSUE_DT,111) AS ISSUE_DT, " _
                            & "CONVERT(VARCHAR,B.EXPECTBACK_DT,111) AS EXPECTBACK_DT, " _
                            & "CONVERT(VARCHAR,B.URGEDBACK_DT,111) AS URGEDBACK_DT, " _
                            & "CONVERT(VARCHAR,B.BACK_DT,111) AS BACK_DT, " _
                            & "P.STAFFDIV_CD AS BORROWER_DIV_CD,P.STAFFDIV_NM AS BORROWER_DIV_NM, " _
                            & "P.STAFFDIV_RNM AS BORROWER_DIV_RNM,P.DSPORDER AS BORROWER_DIV_DSPORDER, " _
                            & "B.BORROWER_CD,B.BORROWER_NM,O.DSPORDER AS BORROWER_DSPORDER, " _
                            & "R.STAFFDIV_CD AS TAKER_DIV_CD,R.STAFFDIV_NM AS TAKER_DIV_NM, " _
                            & "R.STAFFDIV_RNM AS TAKER_DIV_RNM,R.DSPORDER AS TAKER_DIV_DSPORDER, " _
                            & "B.TAKER_CD,B.TAKER_NM,Q.DSPORDER AS TAKER_DSPORDER, " _
                            & "B.LENDCLERK_CD,S.STAFF_NM AS LENDCLERK_NM,S.DSPORDER AS LENDCLERK_DSPORDER, " _
                            & "B.PERSONOFBACK_CD,B.PERSONOFBACK_NM,T.DSPORDER AS PERSONOFBACK_DSPORDER, " _
                            & "B.BACKCLERK_CD,U.STAFF_NM AS BACKCLERK_NM,U.DSPORDER AS BACKCLERK_DSPORDER,B.REMARKS AS LEND_REMARKS, " _
                            & "B.LENDCMB1,X.CMBCNT_NM AS LENDCMB1_NM,X.CMBCNT_RNM AS LENDCMB1_RNM,X.DSPORDER AS LENDCMB1_DSPORDER, " _
                            & "B.LENDCMB2,Y.CMBCNT_NM AS LENDCMB2_NM,Y.CMBCNT_RNM AS LENDCMB2_RNM,Y.DSPORDER AS LENDCMB2_DSPORDER, " _
                            & "B.LENDTEXT1,B.LENDTEXT2,B.LENDCHK1,B.LENDCHK2,B.APPOINTMENT_DT,B.APPOINTMENT_TIME,B.SUBLETTING_FLG,B.SUBLETTINGBACK_FLG, " _
                            & "DIV1TITLE,DIV1TITLE_RNM, " _
                            & "DIV2TITLE,DIV2TITLE_RNM, " _
                            & "DATE1TITLE,DATE1TITLE_RNM, " _
                            & "DATE2TITLE,DATE2TITLE_RNM, " _
                            & "F.MNGITEMCMB1TITLE,F.MNGITEMCMB1TITLE_RNM, " _
                            & "F.MNGITEMCMB2TITLE,F.MNGITEMCMB2TITLE_RNM, " _
                            & "F.MNGITEMTEXT1TITLE,F.MNGITEMTEXT1TITLE_RNM, " _
                            & "F.MNGITEMTEXT2TITLE,F.MNGITEMTEXT2TITLE_RNM, " _
                            & "F.MNGITEMTEXT3TITLE,F.MNGITEMTEXT3TITLE_RNM,  " _
                            & "F.BYOREKITITLE,F.BYOREKITITLE_RNM, " _
                            & "F.MNGITEMCHK1TITLE,F.MNGITEMCHK1TITLE_RNM,F.MNGITEMCHK1TITLE1, " _
                            & "F.MNGITEMCHK2TITLE,F.MNGITEMCHK2TITLE_RNM,F.MNGITEMCHK2TITLE1, " _
                            & "F.MNGITEMCHK3TITLE,F.MNGITEMCHK3TITLE_RNM,F.MNGITEMCHK3TITLE1, " _
                            & "F.MNGITEMCHK4TITLE,F.MNGITEMCHK4TITLE_RNM,F.MNGITEMCHK4TITLE1 " _
                      & "FROM ( " _
                          & "    SELECT PATIENT_NO, MNGITEM_CD, SERIAL_NO, LENDSERIAL_NO " _
                          & "    FROM LTT_RESULT_INFO " _
                          & "    WHERE USER_CD=@USER_CD " _
                          & "    AND SEARCH_NO=@SEARCH_NO " _
                      & ")A INNER JOIN LTI_LENDINFO B" _
                      & "        ON A.PATIENT_NO     =B.PATIENT_NO AND A.MNGITEM_CD=B.MNGITEM_CD AND A.SERIAL_NO=B.SERIAL_NO AND A.LENDSERIAL_NO = B.LENDSERIAL_NO" _
                      & " LEFT JOIN QUAVOTEC_BASICINFO C       ON A.PATIENT_NO     =C.PATIENT_NO" _
                      & " LEFT JOIN LTI_MNGITEMINFO D      ON B.PATIENT_NO     =D.PATIENT_NO AND B.MNGITEM_CD=D.MNGITEM_CD AND B.SERIAL_NO=D.SERIAL_NO" _
                      & " LEFT JOIN XTM_GENDER E           ON C.GENDER_CD      =E.GENDER_CD" _
                      & " LEFT JOIN LTM_MNGITEM F          ON A.MNGITEM_CD     =F.MNGITEM_CD" _
                      & " LEFT JOIN LTM_MNGITEMMNGSTATUS G ON D.MNGITEM_CD     =G.MNGITEM_CD AND D.MNGSTATUS_CD=G.MNGSTATUS_CD" _
                      & " LEFT JOIN LTM_MNGITEMKEEPLCT H   ON D.MNGITEM_CD     =H.MNGITEM_CD AND D.KEEPLCT_CD  =H.KEEPLCT_CD" _
                      & " LEFT JOIN LTM_DIV1 I             ON D.MNGITEM_CD     =I.MNGITEM_CD AND D.DIV1_CD     =I.DIV1_CD" _
                      & " LEFT JOIN LTM_DIV2 J             ON D.MNGITEM_CD     =J.MNGITEM_CD AND D.DIV2_CD     =J.DIV2_CD" _
                      & " LEFT JOIN LTM_LENDAIM K          ON B.LENDAIM_CD     =K.LENDAIM_CD" _
                      & " LEFT JOIN LTM_MNGITEMLCT L       ON B.LCT_CD         =L.LCT_CD" _
                      & " LEFT JOIN XTM_STAFF M            ON D.RECIPIENT_CD   =M.STAFF_CD" _
                      & " LEFT JOIN XTM_STAFF N            ON D.DOCTOR_CD      =N.STAFF_CD" _
                      & " LEFT JOIN XTM_STAFF O            ON B.BORROWER_CD    =O.STAFF_CD" _
                      & " LEFT JOIN XTM_STAFFDIV P         ON O.STAFFDIV_CD    =P.STAFFDIV_CD" _
                      & " LEFT JOIN XTM_STAFF Q            ON B.TAKER_CD       =Q.STAFF_CD" _
                      & " LEFT JOIN XTM_STAFFDIV R         ON Q.STAFFDIV_CD    =R.STAFFDIV_CD" _
                      & " LEFT JOIN XTM_STAFF S            ON B.LENDCLERK_CD   =S.STAFF_CD" _
                      & " LEFT JOIN XTM_STAFF T            ON B.PERSONOFBACK_CD=T.STAFF_CD" _
                      & " LEFT JOIN XTM_STAFF U            ON B.BACKCLERK_CD   =U.STAFF_CD" _
                      & " LEFT JOIN LTM_LENDCMB V          ON D.MNGITEM_CD     =V.MNGITEM_CD AND V.DIV_CD=@LENDCMB1 AND D.MNGITEMCMB1=V.CMB_CD" _
                      & " LEFT JOIN LTM_LENDCMB W          ON D.MNGITEM_CD     =W.MNGITEM_CD AND W.DIV_CD=@LENDCMB2 AND D.MNGITEMCMB2=W.CMB_CD" _
                      & " LEFT JOIN LTM_LENDCMB X          ON X.MNGITEM_CD     ='XX'         AND X.DIV_CD=@LENDCMB3 AND B.LENDCMB1=X.CMB_CD" _
                      & " LEFT JOIN LTM_LENDCMB Y          ON Y.MNGITEM_CD     ='XX'         AND Y.DIV_CD=@LENDCMB4 AND B.LENDCMB2=Y.CMB_CD" _
                      & " ORDER BY A.PATIENT_NO,A.MNGITEM_CD,A.SERIAL_NO,A.LENDSERIAL_NO"

                        ' The parameter key is sqlSelMain_Confidion. The statement uses the
                        ' same @ names as the other two modes, so that key must supply all of
                        ' them.
                        clsDB.setSQLDa(strSQL, False)

                        'SQLパラメータ取得
                        setSqlparam(clsDB, Enum_SqlParam.sqlSelMain_Confidion)

                    ' One row per record, showing only its latest loan.
                    Case Enum_LSR010F080_SearchMode.M_DEF_SEARCHMODE_NEW
                        ' "Latest" means the highest LENDSERIAL_NO, not the latest issue date.
                        ' First, the innermost query reduces the matched results to one row
                        ' per patient, item and serial. It is joined to every loan of that
                        ' record, and MAX(LENDSERIAL_NO) picks one serial per record. Second,
                        ' LTI_LENDINFO is joined again on that serial to fetch the columns of
                        ' that one loan. For example, a record with loans 1, 2 and 3 shows
                        ' only loan 3, even if the search matched only loan 1.
                        strSQL = "SELECT @CHK AS SELECTED, " _
                            & "A.PATIENT_NO,A.MNGITEM_CD,A.SERIAL_NO,A.LENDSERIAL_NO,D.BYOREKI_NO, " _
                            & "C.PATIENT_KNM,C.PATIENT_NM,C.PREVIOUS1_NM,C.PREVIOUS1_KNM,C.PREVIOUS2_NM,C.PREVIOUS2_KNM,C.GENDER_CD,E.GENDER_NM, " _
                            & "CONVERT(VARCHAR,C.BIRTH_DT, 111) AS BIRTH_DT, " _
                            & "CONVERT(VARCHAR,C.BIRTH_DT, 111) AS BIRTH_DT_WST, " _
                            & "CONVERT(VARCHAR,C.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT, " _
                            & "CONVERT(VARCHAR,C.LASTHSPVST_DT,111) AS LASTHSPVST_DT, " _
                            & "CONVERT(VARCHAR,C.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT, " _
                            & "C.REMARKS AS PATIENT_REMARKS, " _
                            & "F.MNGITEM_NM,F.MNGITEM_RNM,F.DSPORDER AS MNG_DSPORDER, " _
                            & "F.COLOR_CD_R AS MNG_COLOR_CD_R,F.COLOR_CD_G AS MNG_COLOR_CD_G,F.COLOR_CD_B AS MNG_COLOR_CD_B, " _
                            & "D.DIV1_CD, " _
                            & "CASE WHEN F.DIV1TEXT_FLG = @DivText OR F.DIV1TEXT_FLG = @DivTextDate THEN D.DIV1_CD " _
                            & "ELSE I.DIV1_NM END DIV1_NM, " _
                            & "CASE WHEN F.DIV1TEXT_FLG = @DivText OR F.DIV1TEXT_FLG = @DivTextDate THEN D.DIV1_CD " _
                            & "ELSE I.DIV1_RNM END DIV1_RNM, " _
                            & "CASE WHEN F.DIV1TEXT_FLG = @DivText OR F.DIV1TEXT_FLG = @DivTextDate THEN NULL " _
                            & "ELSE I.DSPORDER END DIV1_DSPORDER, " _
                            & "D.DIV2_CD, " _
                            & "CASE WHEN F.DIV2TEXT_FLG = @DivText OR F.DIV2TEXT_FLG = @DivTextDate THEN D.DIV2_CD " _
                            & "ELSE J.DIV2_NM END DIV2_NM, " _
                            & "CASE WHEN F.DIV2TEXT_FLG = @DivText OR F.DIV2TEXT_FLG = @DivTextDate THEN D.DIV2_CD " _
                            & "ELSE J.DIV2_RNM END DIV2_RNM, " _
                            & "CASE WHEN F.DIV2TEXT_FLG = @DivText OR F.DIV2TEXT_FLG = @DivTextDate THEN NULL " _
                            & "ELSE J.DSPORDER END DIV2_DSPORDER, " _
                            & "CONVERT(VARCHAR,D.DATE1,111) DATE1," _
                            & "CONVERT(VARCHAR,D.DATE2,111) DATE2, " _
                            & "CONVERT(VARCHAR,D.FIRSTRECEIVING_DT,111) FIRSTRECEIVING_DT, " _
                            & "CONVERT(VARCHAR,D.LASTRECEIVING_DT,111) LASTRECEIVING_DT, " _
                            & "D.RECIPIENT_CD,M.STAFF_NM AS RECIPIENT_NM,M.DSPORDER AS RECIPIENT_DSPORDER, " _
                            & "D.MNGSTATUS_CD,G.MNGSTATUS_NM,G.MNGSTATUS_RNM,G.DSPORDER AS MNGSTATUS_DSPORDER, " _
                            & "G.COLOR_CD_R AS MNGSTATUS_COLOR_CD_R, " _
                            & "G.COLOR_CD_G AS MNGSTATUS_COLOR_CD_G, " _
                            & "G.COLOR_CD_B AS MNGSTATUS_COLOR_CD_B, " _
                            & "D.KEEPLCT_CD,H.KEEPLCT_NM,H.KEEPLCT_RNM,H.DSPORDER AS KEEPLCT_DSPORDER, " _
                            & "D.DOCTOR_CD,N.STAFF_NM AS DOCTOR_NM,N.DSPORDER AS DOCTOR_DSPORDER, " _
                            & "D.MNGITEMCMB1,V.CMBCNT_NM AS MNGCMB1_NM,V.CMBCNT_RNM AS MNGCMB1_RNM,V.DSPORDER AS MNGCMB1_DSPORDER, " _
                            & "D.MNGITEMCMB2,W.CMBCNT_NM AS MNGCMB2_NM,W.CMBCNT_RNM AS MNGCMB2_RNM,W.DSPORDER AS MNGCMB2_DSPORDER, " _
                            & "D.MNGITEMTEXT1,D.MNGITEMTEXT2, " _
                            & "D.MNGITEMCHK1,D.MNGITEMCHK2,D.MNGITEMCHK3,D.MNGITEMCHK4,D.REMARKS AS MNG_REMARKS,D.PERM_PRESERV_FLG, " _
                            & "B.SLIP_CD,B.LENDAIM_CD,K.LENDAIM_NM,K.LENDAIM_RNM,K.DSPORDER AS LENDAIM_DSPORDER, " _
                            & "B.LCT_CD,B.LCT_NM,L.DSPORDER AS LCT_DSPORDER, " _
                            & "CONVERT(VARCHAR,B.ISSUE_DT,111) AS ISSUE_DT, " _
                            & "CONVERT(VARCHAR,B.EXPECTBACK_DT,111) AS EXPECTBACK_DT, " _
                            & "CONVERT(VARCHAR,B.URGEDBACK_DT,111) AS URGEDBACK_DT, " _
                            & "CONVERT(VARCHAR,B.BACK_DT,111) AS BACK_DT, " _
                            & "P.STAFFDIV_CD AS BORROWER_DIV_CD,P.STAFFDIV_NM AS BORROWER_DIV_NM, " _
                            & "P.STAFFDIV_RNM AS BORROWER_DIV_RNM,P.DSPORDER AS BORROWER_DIV_DSPORDER, " _
                            & "B.BORROWER_CD,B.BORROWER_NM,O.DSPORDER AS BORROWER_DSPORDER, " _
                            & "R.STAFFDIV_CD AS TAKER_DIV_CD,R.STAFFDIV_NM AS TAKER_DIV_NM, " _
                            & "R.STAFFDIV_RNM AS TAKER_DIV_RNM,R.DSPORDER AS TAKER_DIV_DSPORDER, " _
                            & "B.TAKER_CD,B.TAKER_NM,Q.DSPORDER AS TAKER_DSPORDER, " _
                            & "B.LENDCLERK_CD,S.STAFF_NM AS LENDCLERK_NM,S.DSPORDER AS LENDCLERK_DSPORDER, " _
                            & "B.PERSONOFBACK_CD,B.PERSONOFBACK_NM,T.DSPORDER AS PERSONOFBACK_DSPORDER, " _
                            & "B.BACKCLERK_CD,U.STAFF_NM AS BACKCLERK_NM,U.DSPORDER AS BACKCLERK_DSPORDER,B.REMARKS AS LEND_REMARKS, " _
                            & "B.LENDCMB1,X.CMBCNT_NM AS LENDCMB1_NM,X.CMBCNT_RNM AS LENDCMB1_RNM,X.DSPORDER AS LENDCMB1_DSPORDER, " _
                            & "B.LENDCMB2,Y.CMBCNT_NM AS LENDCMB2_NM,Y.CMBCNT_RNM AS LENDCMB2_RNM,Y.DSPORDER AS LENDCMB2_DSPORDER, " _
                            & "B.LENDTEXT1,B.LENDTEXT2,B.LENDCHK1,B.LENDCHK2,B.APPOINTMENT_DT,B.APPOINTMENT_TIME,B.SUBLETTING_FLG, " _
                            & "B.SUBLETTINGBACK_FLG, " _
                            & "DIV1TITLE,DIV1TITLE_RNM, " _
                            & "DIV2TITLE,DIV2TITLE_RNM, " _
                            & "DATE1TITLE,DATE1TITLE_RNM, " _
                            & "DATE2TITLE,DATE2TITLE_RNM, " _
                            & "F.MNGITEMCMB1TITLE,F.MNGITEMCMB1TITLE_RNM, " _
                            & "F.MNGITEMCMB2TITLE,F.MNGITEMCMB2TITLE_RNM, " _
                            & "F.MNGITEMTEXT1TITLE,F.MNGITEMTEXT1TITLE_RNM, " _
                            & "F.MNGITEMTEXT2TITLE,F.MNGITEMTEXT2TITLE_RNM, " _
                            & "F.MNGITEMTEXT3TITLE,F.MNGITEMTEXT3TITLE_RNM,  " _
                            & "F.BYOREKITITLE,F.BYOREKITITLE_RNM, " _
                            & "F.MNGITEMCHK1TITLE,F.MNGITEMCHK1TITLE_RNM,F.MNGITEMCHK1TITLE1, " _
                            & "F.MNGITEMCHK2TITLE,F.MNGITEMCHK2TITLE_RNM,F.MNGITEMCHK2TITLE1, " _
                            & "F.MNGITEMCHK3TITLE,F.MNGITEMCHK3TITLE_RNM,F.MNGITEMCHK3TITLE1, " _
                            & "F.MNGITEMCHK4TITLE,F.MNGITEMCHK4TITLE_RNM,F.MNGITEMCHK4TITLE1 " _
                      & "FROM ( " _
                          & "    SELECT     B.PATIENT_NO, B.MNGITEM_CD, B.SERIAL_NO, MAX(B.LENDSERIAL_NO) LENDSERIAL_NO " _
                          & "    FROM ( " _
                          & "        SELECT             USER_CD, SEARCH_NO, PATIENT_NO, MNGITEM_CD, SERIAL_NO " _
                          & "        FROM LTT_RESULT_INFO " _
                          & "        WHERE USER_CD=@USER_CD " _
                          & "        AND SEARCH_NO=@SEARCH_NO " _
                          & "        GROUP BY USER_CD, SEARCH_NO, PATIENT_NO, MNGITEM_CD, SERIAL_NO " _
                          & "    ) A " _
                          & "    INNER JOIN " _
                          & "     LTI_LENDINFO B ON A.PATIENT_NO=B.PATIENT_NO AND A.MNGITEM_CD=B.MNGITEM_CD AND A.SERIAL_NO=B.SERIAL_NO " _
                          & "    GROUP BY B.PATIENT_NO, B.MNGITEM_CD, B.SERIAL_NO " _
                      & ") A INNER JOIN LTI_LENDINFO B" _
                      & "        ON A.PATIENT_NO     =B.PATIENT_NO AND A.MNGITEM_CD=B.MNGITEM_CD AND A.SERIAL_NO=B.SERIAL_NO AND A.LENDSERIAL_NO=B.LENDSERIAL_NO" _
                      & " LEFT JOIN QUAVOTEC_BASICINFO C       ON A.PATIENT_NO     =C.PATIENT_NO" _
                      & " LEFT JOIN LTI_MNGITEMINFO D      ON B.PATIENT_NO     =D.PATIENT_NO AND B.MNGITEM_CD=D.MNGITEM_CD AND B.SERIAL_NO=D.SERIAL_NO" _
                      & " LEFT JOIN XTM_GENDER E           ON C.GENDER_CD      =E.GENDER_CD" _
                      & " LEFT JOIN LTM_MNGITEM F          ON A.MNGITEM_CD     =F.MNGITEM_CD" _
                      & " LEFT JOIN LTM_MNGITEMMNGSTATUS G ON D.MNGITEM_CD     =G.MNGITEM_CD AND D.MNGSTATUS_CD=G.MNGSTATUS_CD" _
                      & " LEFT JOIN LTM_MNGITEMKEEPLCT H   ON D.MNGITEM_CD     =H.MNGITEM_CD AND D.KEEPLCT_CD  =H.KEEPLCT_CD" _
                      & " LEFT JOIN LTM_DIV1 I             ON D.MNGITEM_CD     =I.MNGITEM_CD AND D.DIV1_CD     =I.DIV1_CD" _
                      & " LEFT JOIN LTM_DIV2 J             ON D.MNGITEM_CD     =J.MNGITEM_CD AND D.DIV2_CD     =J.DIV2_CD" _
                      & " LEFT JOIN LTM_LENDAIM K          ON B.LENDAIM_CD     =K.LENDAIM_CD" _
                      & " LEFT JOIN LTM_MNGITEMLCT L       ON B.LCT_CD         =L.LCT_CD" _
                      & " LEFT JOIN XTM_STAFF M            ON D.RECIPIENT_CD   =M.STAFF_CD" _
                      & " LEFT JOIN XTM_STAFF N            ON D.DOCTOR_CD      =N.STAFF_CD" _
                      & " LEFT JOIN XTM_STAFF O            ON B.BORROWER_CD    =O.STAFF_CD" _
                      & " LEFT JOIN XTM_STAFFDIV P         ON O.STAFFDIV_CD    =P.STAFFDIV_CD" _
                      & " LEFT JOIN XTM_STAFF Q            ON B.TAKER_CD       =Q.STAFF_CD" _
                      & " LEFT JOIN XTM_STAFFDIV R         ON Q.STAFFDIV_CD    =R.STAFFDIV_CD" _
                      & " LEFT JOIN XTM_STAFF S            ON B.LENDCLERK_CD   =S.STAFF_CD" _
                      & " LEFT JOIN XTM_STAFF T            ON B.PERSONOFBACK_CD=T.STAFF_CD" _
                      & " LEFT JOIN XTM_STAFF U            ON B.BACKCLERK_CD   =U.STAFF_CD" _
                      & " LEFT JOIN LTM_LENDCMB V          ON D.MNGITEM_CD     =V.MNGITEM_CD AND V.DIV_CD=@LENDCMB1 AND D.MNGITEMCMB1=V.CMB_CD" _
                      & " LEFT JOIN LTM_LENDCMB W          ON D.MNGITEM_CD     =W.MNGITEM_CD AND W.DIV_CD=@LENDCMB2 AND D.MNGITEMCMB2=W.CMB_CD" _
                      & " LEFT JOIN LTM_LENDCMB X          ON X.MNGITEM_CD     ='XX'         AND X.DIV_CD=@LENDCMB3 AND B.LENDCMB1=X.CMB_CD" _
                      & " LEFT JOIN LTM_LENDCMB Y          ON Y.MNGITEM_CD     ='XX'         AND Y.DIV_CD=@LENDCMB4 AND B.LENDCMB2=Y.CMB_CD" _
                      & " ORDER BY A.PATIENT_NO,A.MNGITEM_CD,A.SERIAL_NO,A.LENDSERIAL_NO"

                        ' The parameter key is sqlSelMain_New. The statement uses the same @
                        ' names as the other two modes, so that key must supply all of them.
                        clsDB.setSQLDa(strSQL, False)

                        'SQLパラメータ取得
                        setSqlparam(clsDB, Enum_SqlParam.sqlSelMain_New)

                    ' Any other mode value is rejected before any query runs. DataSource was
                    ' already set to Nothing, so the grid is left empty.
                    Case Else
                        ' Reached when pValueSearchMode equals none of the three search modes. The
                        ' message is shown with code E0003 and its three-element argument array
                        ' before returning. Return sits inside the Using block, so clsDB is
                        ' disposed on the way out and then Finally runs. No statement is executed,
                        ' setKensu and setGridColor are skipped, and the caller gets False.
                        showMsg("E0003", New String() {"正しくIN項目が設定できていない", "正しく表示", Nothing})
                        ' Finally still disposes dtb and resumes layout on this path.
                        Return False
                End Select

                ' SQLを実行する
                clsDB.execQueryDa(dtb)

                ' データグリッドビュー 描画停止
                dgv001LSR010F080.AllowUserToAddRows = False

                'データグリッドビュー 生年月日セットフォーマット
                setBirthDayFormat(dtb)

                ' A copy is bound because dtb is disposed in Finally. setBirthDayFormat runs
                ' on dtb before this line, so whatever it changes in dtb is carried into the
                ' copy.
                dgv001LSR010F080.DataSource = dtb.Copy
            End Using

            ' 件数セット
            setKensu()

            'グリッドの色付け処理
            setGridColor()

            ' AllowUserToAddRows is off, so no blank new-row line is counted here. With an
            ' empty result there is no row 0, and setting CurrentCell to it would throw.
            If dgv001LSR010F080.Rows.Count > 0 Then
                ' 先頭データにフォーカス設定
                dgv001LSR010F080.CurrentCell = dgv001LSR010F080.Rows.Item(0).Cells(0)
                ' Scrolls the grid back to the top, so a previous scroll position from an
                ' earlier search is not kept.
                dgv001LSR010F080.FirstDisplayedScrollingRowIndex = 0
            End If

            ' Returned when the whole load succeeded, including when the query found no rows. An
            ' empty result is not a failure: the grid is bound to an empty copy, and the count and
            ' colouring steps still run. The return value is fixed here. Finally then disposes dtb
            ' and resumes layout before the caller receives it.
            Return True
        Catch ex As Exception
            ' Throw on its own keeps the original stack trace. Finally runs before the
            ' exception leaves the method.
            Throw
        Finally
            ' dtb is Nothing only if creating it failed. The grid holds its own copy, so
            ' disposing dtb does not empty the grid.
            If Not dtb Is Nothing Then
                ' On a successful load this disposes only the original table, because the grid is
                ' bound to the separate DataTable returned by Copy. If execQueryDa or a later step
                ' throws, dtb may be partly filled or not yet bound, and it is disposed here all
                ' the same.
                dtb.Dispose()
                ' Clears the local reference after disposal, so nothing later in Finally can reach
                ' the disposed table. The grid's copy is not affected.
                dtb = Nothing
            End If
            ' Runs on every path, including the early Return False and a rethrown exception.
            Me.ResumeLayout()
        End Try
    End Function

End Class
