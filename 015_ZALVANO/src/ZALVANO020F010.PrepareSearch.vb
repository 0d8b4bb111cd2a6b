Imports System.Data.SqlClient
Imports System.Text
Imports TELREMEX
Imports BRIVIVEL
Partial Public Class ZALVANO020F010
    Inherits ZALVANO000F010 'ZALVANO000F010:新規フォームにあったフォームに変更

    '-----------------------------------------------------------
    '   変数
    '-----------------------------------------------------------
    '初期値

    '返却督促準備関連
    'ソート項目 処理前

    'ソート項目１（処理後）

    'ソート項目２（処理後）


    ''' <summary>
    ''' 返却督促準備GridView検索処理
    ''' </summary>
    ''' <returns>True:結果あり、False:結果なし</returns>
    Private Function GetDataPrepare() As Boolean

        log(clsSysMst.logLevel.DBG, "GetDataPrepare", "（返却督促準備）返却督促準備検索処理 Start")

        ' Stays False unless an attempt gets as far as ChkDspCount; every failure leaves this
        ' method by an exception rather than by returning.
        Dim rtn As Boolean = False

        Try
            ' Clears any sort left from a column click, so the reloaded rows first show in the
            ' query's ORDER BY order.
            pdtPrepare.DefaultView.Sort = Nothing

            'SQL実行
            Dim isRetry As Boolean = False
            ' Local to the call, so each call to GetDataPrepare starts with the full retry
            ' allowance.
            Dim retryCount As Integer = 0

            ' The body repeats only while isRetry is True, and only the deadlock branch below sets
            ' it; success and every other outcome end the loop.
            Do

                ' Only SqlException is caught per attempt; any other exception skips the retry and
                ' goes straight to the outer Catch. Rows come back with SELECTED '1', UPDFLG '0'
                ' and ERR_FLG '0', with dates as yyyy/mm/dd strings via CONVERT style 111 ('' when
                ' null), with EXPECTBACK_DT and BACK_DT always '', and with HISTORY_NO as the stay
                ' and CH numbers joined by ' - ', e.g. 3 and 0 give '3 - 0'.
                Try

                    ' A new clsDB is opened for each attempt and disposed when the Using block
                    ' ends, whether by success or by exception. The query keeps only LORRIRIA_LEND
                    ' rows with EXPECTBACK_DT and BACK_DT both null whose LENDAIM has FIXED_CD
                    ' '1'. It also keeps only stays of patients with no open stay (null
                    ' OUT_HSP_DT), and of those only stays discharged strictly before that
                    ' patient's latest OUT_HSP_DT. E.g. stays 1 and 2, with stay 2 discharged
                    ' last, keep only stay 1; a patient with a single stay, or with any open stay,
                    ' keeps none.
                    Using objDb As New clsDB(clsSysMst.ctlConfigData, False)
                        ' Five UNION ALL branches turn each LORRIRIA_LENDITM row into one row per lend
                        ' item code '1' to '5', each taking its own status column. A branch yields
                        ' rows only while its MTM_LENDITEM entry has a name.
                        objDb.setSQLDa(
                            "SELECT " & _
                            " '1' AS SELECTED " & _
                            " ,'0' AS UPDFLG " & _
                            " ,MHC_M.PATIENT_NO " & _
                            " ,MHC_M.HSP_HISTORY_NO " & _
                            " ,MHC_M.CH_NO " & _
                            " ,MHC_M.LENDITEM_CD " & _
                            " ,MHC_M.MNGSTATUS_CD " & _
                            " ,MHC_M.UNIT_CD " & _
                            " ,MHC_M.MNGSTATUS1_RNM " & _
                            " ,MHC_M.MNGSTATUS_DSPORDER " & _
                            " ,MHC_M.LENDSERIAL_NO " & _
                            " ,MHC_M.SLIP_CD " & _
                            " ,MHC_M.LENDAIM_CD " & _
                            " ,MHC_M.ISSUE_DT " & _
                            " ,MHC_M.EXPECTBACK_DT " & _
                            " ,MHC_M.BACK_DT " & _
                            " ,MHC_M.BORROWER_DIV " & _
                            " ,MHC_M.BORROWER_CD " & _
                            " ,MHC_M.LCT_CD " & _
                            " ,MHC_M.BYOREKI_NO " & _
                            " ,MHC_M.DEPT_CD " & _
                            " ,MHC_M.HISTORY_NO " & _
                            " ,MHC_M.START_DT " & _
                            " ,MHC_M.END_DT " & _
                            " ,BI.PATIENT_NM " & _
                            " ,CASE " & _
                            " WHEN BI.LASTLEFTHSP_DT IS NULL " & _
                            "   THEN '' " & _
                            "   ELSE CONVERT(varchar, BI.LASTLEFTHSP_DT, 111)  " & _
                            " END AS LASTLEFTHSP_DT " & _
                            " ,MTM_LENDITEM.LENDITEM_NM " & _
                            " ,MTM_LENDITEM.LENDITEM_RNM " & _
                            " ,MTM_LENDAIM.LENDAIM_NM " & _
                            " ,MTM_LENDAIM.LENDAIM_RNM " & _
                            " ,MTM_LENDAIM.DSPORDER AS LENDAIM_DSPORDER " & _
                            " ,STAFF_M.STAFF_NM AS BORROWER_NM " & _
                            " ,STAFF_M.DSPORDER AS BORROWER_DSPORDER " & _
                            " ,STAFFDIV_M.STAFFDIV_NM AS BORROWERDIV_NM " & _
                            " ,STAFFDIV_M.STAFFDIV_RNM AS BORROWERDIV_RNM " & _
                            " ,STAFFDIV_M.DSPORDER AS BORROWERDIV_DSPORDER " & _
                            " ,DEPT_M.DEPT_RNM " & _
                            " ,DEPT_M.DSPORDER AS DEPT_DSPORDER " & _
                            " ,MTM_LENDITEM_LCT.LCT_RNM " & _
                            " ,'0' AS ERR_FLG " & _
                "FROM " & _
                "( " & _
                " SELECT " & _
                " MHC_GRP.PATIENT_NO " & _
                " ,MHC_GRP.HSP_HISTORY_NO " & _
                " ,MHC_GRP.CH_NO " & _
                " ,MHC_GRP.LENDITEM_CD " & _
                " ,MHC_GRP.MNGSTATUS_CD " & _
                " ,MHC_GRP.UNIT_CD " & _
                " ,MHC_GRP.MNGSTATUS1_RNM " & _
                " ,MHC_GRP.MNGSTATUS_DSPORDER " & _
                " ,MHC_GRP.LENDSERIAL_NO " & _
                " ,MHC_GRP.SLIP_CD " & _
                " ,MHC_GRP.LENDAIM_CD " & _
                " ,MHC_GRP.ISSUE_DT " & _
                " ,MHC_GRP.EXPECTBACK_DT " & _
                " ,MHC_GRP.BACK_DT " & _
                " ,MHC_GRP.BORROWER_DIV " & _
                " ,MHC_GRP.BORROWER_CD " & _
                " ,MHC_GRP.LCT_CD " & _
                " ,CASE " & _
                "    WHEN MHC_GRP.UNIT_CD = '0' " & _
                "   THEN MHC_GRP.CH_BYOREKI_NO " & _
                "   ELSE MHC_GRP.HSP_BYOREKI_NO  " & _
                " END AS BYOREKI_NO " & _
                " ,CASE " & _
                "    WHEN MHC_GRP.UNIT_CD = '0' " & _
                "   THEN MHC_GRP.CH_DEPT_CD " & _
                "   ELSE MHC_GRP.HSP_DEPT_CD  " & _
                " END AS DEPT_CD " & _
                " ,CASE " & _
                "    WHEN MHC_GRP.UNIT_CD = '0' " & _
                "   THEN MHC_GRP.START_DT " & _
                "   ELSE MHC_GRP.HSP_DT  " & _
                " END AS START_DT " & _
                " ,CASE " & _
                "    WHEN MHC_GRP.UNIT_CD = '0' " & _
                "   THEN MHC_GRP.END_DT " & _
                "   ELSE MHC_GRP.OUT_HSP_DT  " & _
                " END AS END_DT " & _
                " ,CONVERT(varchar, MHC_GRP.HSP_HISTORY_NO) + ' - ' + CONVERT(varchar, MHC_GRP.CH_NO) AS HISTORY_NO " & _
                "FROM " & _
                "( " & _
                " SELECT " & _
                " DISTINCT " & _
                " MHC.PATIENT_NO " & _
                " ,MHC.HSP_HISTORY_NO " & _
                " ,MHC.CH_NO " & _
                " ,MHC.LENDITEM_CD " & _
                " ,MHC.MNGSTATUS_CD " & _
                " ,MHC.UNIT_CD " & _
                " ,MHC.MNGSTATUS1_RNM " & _
                " ,MHC.MNGSTATUS_DSPORDER " & _
                " ,MHC.LENDSERIAL_NO " & _
                " ,MHC.SLIP_CD " & _
                " ,MHC.LENDAIM_CD " & _
                " ,MHC.ISSUE_DT " & _
                " ,MHC.EXPECTBACK_DT " & _
                " ,MHC.BACK_DT " & _
                " ,MHC.BORROWER_DIV " & _
                " ,MHC.BORROWER_CD " & _
                " ,MHC.LCT_CD " & _
                " ,MHC.HSP_BYOREKI_NO " & _
                " ,MHC.CH_BYOREKI_NO " & _
                " ,MHC.HSP_DEPT_CD " & _
                " ,MHC.CH_DEPT_CD " & _
                " ,MHC.START_DT " & _
                " ,MHC.END_DT " & _
                " ,MHC.HSP_DT " & _
                " ,MHC.OUT_HSP_DT " & _
                " FROM " & _
                " ( " & _
                " SELECT  " & _
                " LORRIRIA_STAT.PATIENT_NO  " & _
                " ,LORRIRIA_STAT.HSP_HISTORY_NO  " & _
                " ,LORRIRIA_STAT.CH_NO  " & _
                " ,LORRIRIA_STAT.LENDITEM_CD  " & _
                " ,LORRIRIA_STAT.MNGSTATUS_CD  " & _
                " ,LORRIRIA_STAT.UNIT_CD  " & _
                " ,LORRIRIA_STAT.MNGSTATUS1_RNM  " & _
                " ,LORRIRIA_STAT.MNGSTATUS_DSPORDER  " & _
                " ,LORRIRIA_STAT.LENDSERIAL_NO  " & _
                " ,LORRIRIA_STAT.SLIP_CD  " & _
                " ,LORRIRIA_STAT.LENDAIM_CD  " & _
                " ,LORRIRIA_STAT.ISSUE_DT  " & _
                " ,LORRIRIA_STAT.EXPECTBACK_DT  " & _
                " ,LORRIRIA_STAT.BACK_DT  " & _
                " ,LORRIRIA_STAT.BORROWER_DIV  " & _
                " ,LORRIRIA_STAT.BORROWER_CD  " & _
                " ,LORRIRIA_STAT.LCT_CD " & _
                " ,CASE " & _
                "    WHEN LORRIRIA_STAT.UNIT_CD = '2'  " & _
                "    THEN NULL " & _
                "    ELSE HSP_CH.HSP_BYOREKI_NO  " & _
                "   END AS HSP_BYOREKI_NO " & _
                " ,CASE " & _
                "    WHEN LORRIRIA_STAT.UNIT_CD = '0'  " & _
                "    THEN HSP_CH.CH_BYOREKI_NO " & _
                "    ELSE NULL  " & _
                "   END AS CH_BYOREKI_NO " & _
                " ,CASE " & _
                "    WHEN LORRIRIA_STAT.UNIT_CD = '2'  " & _
                "    THEN NULL " & _
                "    ELSE HSP_CH.HSP_DEPT_CD  " & _
                "  END AS HSP_DEPT_CD " & _
                " ,CASE " & _
                "    WHEN LORRIRIA_STAT.UNIT_CD = '0'  " & _
                "    THEN HSP_CH.CH_DEPT_CD " & _
                "    ELSE NULL  " & _
                "   END AS CH_DEPT_CD " & _
                " ,CASE " & _
                "    WHEN LORRIRIA_STAT.UNIT_CD = '2'  " & _
                "    THEN '' " & _
                "    ELSE HSP_CH.HSP_DT  " & _
                "   END AS HSP_DT " & _
                " ,CASE " & _
                "    WHEN LORRIRIA_STAT.UNIT_CD = '0'  " & _
                "    THEN HSP_CH.START_DT " & _
                "    ELSE '' " & _
                "  END AS START_DT " & _
                " ,CASE " & _
                "    WHEN LORRIRIA_STAT.UNIT_CD = '2'  " & _
                "    THEN '' " & _
                "    ELSE HSP_CH.OUT_HSP_DT  " & _
                "   END AS OUT_HSP_DT " & _
                " ,CASE " & _
                "    WHEN LORRIRIA_STAT.UNIT_CD = '0'  " & _
                "    THEN HSP_CH.END_DT " & _
                "    ELSE '' " & _
                "  END AS END_DT " & _
                 "FROM " & _
                 "( " & _
                 " SELECT  " & _
                 " LORRIRIA.PATIENT_NO  " & _
                 " ,LORRIRIA.HSP_HISTORY_NO  " & _
                 " ,LORRIRIA.CH_NO  " & _
                 " ,LORRIRIA.LENDITEM_CD  " & _
                 " ,LORRIRIA.MNGSTATUS_CD  " & _
                 " ,LORRIRIA.UNIT_CD  " & _
                 " ,MTM_LENDITEM_MNGSTATUS.MNGSTATUS1_RNM  " & _
                 " ,MTM_LENDITEM_MNGSTATUS.DSPORDER AS MNGSTATUS_DSPORDER  " & _
                 " ,SRH_LI.LENDSERIAL_NO  " & _
                 " ,SRH_LI.SLIP_CD  " & _
                 " ,SRH_LI.LENDAIM_CD  " & _
                 " ,CASE WHEN SRH_LI.ISSUE_DT IS NULL  " & _
                 "   THEN ''  " & _
                 "   ELSE CONVERT(varchar, SRH_LI.ISSUE_DT, 111)   " & _
                 "  END AS ISSUE_DT " & _
                 " ,'' AS EXPECTBACK_DT  " & _
                 " ,'' AS BACK_DT  " & _
                 " ,SRH_LI.BORROWER_DIV  " & _
                 " ,SRH_LI.BORROWER_CD  " & _
                 " ,SRH_LI.LCT_CD " & _
                 " FROM " & _
                 " ( " & _
                 " SELECT  " & _
                 " PATIENT_NO, " & _
                 " HSP_HISTORY_NO, " & _
                 " CH_NO, " & _
                 " '1' AS LENDITEM_CD, " & _
                 " RECORD_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
                 " UNIT_CD " & _
                 " FROM LORRIRIA_LENDITM " & _
                 " INNER JOIN MTM_LENDITEM  " & _
                 " ON MTM_LENDITEM.LENDITEM_CD = '1'  " & _
                 " AND MTM_LENDITEM.LENDITEM_NM IS NOT NULL " & _
                 " WHERE  " & _
                 " (UNIT_CD = '0' AND CH_NO > 0) OR " & _
                 " (UNIT_CD = '1' AND CH_NO = 0) OR " & _
                 " (UNIT_CD = '2' AND HSP_HISTORY_NO = 0 AND CH_NO = 0)  " & _
                 " UNION ALL " & _
                 " SELECT  " & _
                 " PATIENT_NO, " & _
                 " HSP_HISTORY_NO, " & _
                 " CH_NO, " & _
                 " '2' AS LENDITEM_CD, " & _
                 " SUMMARY_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
                 " UNIT_CD " & _
                 " FROM LORRIRIA_LENDITM " & _
                 " INNER JOIN MTM_LENDITEM  " & _
                 " ON MTM_LENDITEM.LENDITEM_CD = '2'  " & _
                 " AND MTM_LENDITEM.LENDITEM_NM IS NOT NULL " & _
                 " WHERE  " & _
                 " (UNIT_CD = '0' AND CH_NO > 0) OR " & _
                 " (UNIT_CD = '1' AND CH_NO = 0) OR " & _
                 " (UNIT_CD = '2' AND HSP_HISTORY_NO = 0 AND CH_NO = 0)  " & _
                 " UNION ALL " & _
                 " SELECT  " & _
                 " PATIENT_NO, " & _
                 " HSP_HISTORY_NO, " & _
                 " CH_NO, " & _
                 " '3' AS LENDITEM_CD, " & _
                 " OTHER1_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
                 " UNIT_CD " & _
                 " FROM LORRIRIA_LENDITM " & _
                 " INNER JOIN MTM_LENDITEM  " & _
                 " ON MTM_LENDITEM.LENDITEM_CD = '3'  " & _
                 " AND MTM_LENDITEM.LENDITEM_NM IS NOT NULL " & _
                 " WHERE  " & _
                 " (UNIT_CD = '0' AND CH_NO > 0) OR " & _
                 " (UNIT_CD = '1' AND CH_NO = 0) OR " & _
                 " (UNIT_CD = '2' AND HSP_HISTORY_NO = 0 AND CH_NO = 0)  " & _
                 " UNION ALL " & _
                 " SELECT  " & _
                 " PATIENT_NO, " & _
                 " HSP_HISTORY_NO, " & _
                 " CH_NO, " & _
                 " '4' AS LENDITEM_CD, " & _
                 " OTHER2_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
                 " UNIT_CD " & _
                 " FROM LORRIRIA_LENDITM " & _
                 " INNER JOIN MTM_LENDITEM  " & _
                 " ON MTM_LENDITEM.LENDITEM_CD = '4'  " & _
                 " AND MTM_LENDITEM.LENDITEM_NM IS NOT NULL " & _
                 " WHERE  " & _
                 " (UNIT_CD = '0' AND CH_NO > 0) OR " & _
                 " (UNIT_CD = '1' AND CH_NO = 0) OR " & _
                 " (UNIT_CD = '2' AND HSP_HISTORY_NO = 0 AND CH_NO = 0)  " & _
                 " UNION ALL " & _
                 " SELECT  " & _
                 " PATIENT_NO, " & _
                 " HSP_HISTORY_NO, " & _
                 " CH_NO, " & _
                 " '5' AS LENDITEM_CD, " & _
                 " OTHER3_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
                 " UNIT_CD " & _
                 " FROM LORRIRIA_LENDITM " & _
                 " INNER JOIN MTM_LENDITEM  " & _
                 " ON MTM_LENDITEM.LENDITEM_CD = '5'  " & _
                 " AND MTM_LENDITEM.LENDITEM_NM IS NOT NULL " & _
                 " WHERE  " & _
                 " (UNIT_CD = '0' AND CH_NO > 0) OR " & _
                 " (UNIT_CD = '1' AND CH_NO = 0) OR " & _
                 " (UNIT_CD = '2' AND HSP_HISTORY_NO = 0 AND CH_NO = 0) " & _
                 " ) LORRIRIA " & _
                 " LEFT JOIN MTM_LENDITEM_MNGSTATUS ON LORRIRIA.LENDITEM_CD = MTM_LENDITEM_MNGSTATUS.LENDITEM_CD AND LORRIRIA.MNGSTATUS_CD = MTM_LENDITEM_MNGSTATUS.MNGSTATUS_CD " & _
                 " INNER JOIN LORRIRIA_LEND SRH_LI  " & _
                 " ON LORRIRIA.PATIENT_NO = SRH_LI.PATIENT_NO " & _
                 " AND LORRIRIA.HSP_HISTORY_NO = SRH_LI.HSP_HISTORY_NO  " & _
                 " AND LORRIRIA.CH_NO = SRH_LI.CH_NO  " & _
                 " AND LORRIRIA.LENDITEM_CD = SRH_LI.LENDITEM_CD  " & _
                 " AND SRH_LI.EXPECTBACK_DT IS NULL  " & _
                 " AND SRH_LI.BACK_DT IS NULL " & _
                 " INNER JOIN MTM_LENDAIM AIM ON  SRH_LI.LENDAIM_CD = AIM.LENDAIM_CD AND AIM.FIXED_CD = '1' " & _
                 ") LORRIRIA_STAT " & _
                " INNER JOIN  " & _
                 " ( " & _
                 " SELECT   " & _
                 "  SRH_HSP.PATIENT_NO " & _
                 " ,SRH_HSP.HSP_HISTORY_NO " & _
                 " ,SRH_CH.CH_NO " & _
                 " ,SRH_HSP.BYOREKI_NO AS HSP_BYOREKI_NO " & _
                 " ,SRH_HSP.DEPT_CD AS HSP_DEPT_CD " & _
                 " ,SRH_CH.BYOREKI_NO AS CH_BYOREKI_NO " & _
                 " ,SRH_CH.DEPT_CD AS CH_DEPT_CD " & _
                 " ,CASE WHEN SRH_HSP.HSP_DT IS NULL  " & _
                 "   THEN ''  " & _
                 "   ELSE CONVERT(varchar, SRH_HSP.HSP_DT, 111)  " & _
                 "  END AS HSP_DT " & _
                 " ,CASE WHEN SRH_HSP.OUT_HSP_DT IS NULL  " & _
                 "   THEN ''  " & _
                 "   ELSE CONVERT(varchar, SRH_HSP.OUT_HSP_DT, 111)  " & _
                 "  END AS OUT_HSP_DT " & _
                 " ,CASE WHEN SRH_CH.START_DT IS NULL  " & _
                 "   THEN ''  " & _
                 "   ELSE CONVERT(varchar, SRH_CH.START_DT, 111)  " & _
                 "  END AS START_DT " & _
                 " ,CASE WHEN SRH_CH.END_DT IS NULL  " & _
                 "   THEN ''  " & _
                 "   ELSE CONVERT(varchar, SRH_CH.END_DT, 111)  " & _
                 "  END AS END_DT " & _
                 " FROM  " & _
                 " LORRIRIA_HSP SRH_HSP " & _
                 " INNER JOIN  " & _
                 " LORRIRIA_CH SRH_CH  " & _
                 " ON  " & _
                 " SRH_HSP.PATIENT_NO = SRH_CH.PATIENT_NO  " & _
                 " AND SRH_HSP.HSP_HISTORY_NO = SRH_CH.HSP_HISTORY_NO " & _
                 " INNER JOIN  " & _
                 " ( " & _
                 " SELECT HSP_SEL.PATIENT_NO,HSP_SEL.HSP_HISTORY_NO FROM LORRIRIA_HSP HSP_SEL " & _
                 "  INNER JOIN  " & _
                 "  ( " & _
                 "  SELECT  " & _
                                 " HSP_DT.PATIENT_NO,MAX(HSP_DT.OUT_HSP_DT) AS OUT_HSP_DT " & _
                                " FROM ( " & _
                                 "     SELECT " & _
                                             "      HSP.PATIENT_NO " & _
                                 "         ,HSP.HSP_HISTORY_NO " & _
                                " ,HSP.OUT_HSP_DT " & _
                                " FROM LORRIRIA_HSP HSP " & _
                                 " LEFT JOIN " & _
                                " ( " & _
                               " SELECT PATIENT_NO " & _
                               " FROM LORRIRIA_HSP " & _
                               " WHERE OUT_HSP_DT IS NULL " & _
                               " ) HSP_NOT_OUT " & _
                               " ON HSP.PATIENT_NO = HSP_NOT_OUT.PATIENT_NO " & _
                               " WHERE HSP_NOT_OUT.PATIENT_NO IS NULL " & _
                               " )HSP_DT GROUP BY HSP_DT.PATIENT_NO " & _
                  " ) HSP_MAX " & _
                  " ON HSP_SEL.PATIENT_NO = HSP_MAX.PATIENT_NO AND HSP_SEL.OUT_HSP_DT < HSP_MAX.OUT_HSP_DT " & _
                 " ) HSP_TARGET " & _
                 " ON SRH_CH.PATIENT_NO = HSP_TARGET.PATIENT_NO AND SRH_CH.HSP_HISTORY_NO = HSP_TARGET.HSP_HISTORY_NO " & _
                 ") HSP_CH " & _
                 " ON  " & _
                 " (( " & _
                 " LORRIRIA_STAT.UNIT_CD = '0'  " & _
                 "  AND LORRIRIA_STAT.PATIENT_NO = HSP_CH.PATIENT_NO " & _
                 "  AND LORRIRIA_STAT.HSP_HISTORY_NO = HSP_CH.HSP_HISTORY_NO " & _
                 "  AND LORRIRIA_STAT.CH_NO = HSP_CH.CH_NO " & _
                 " ) OR ( " & _
                 " LORRIRIA_STAT.UNIT_CD = '1'  " & _
                 "  AND LORRIRIA_STAT.PATIENT_NO = HSP_CH.PATIENT_NO " & _
                 "  AND LORRIRIA_STAT.HSP_HISTORY_NO = HSP_CH.HSP_HISTORY_NO " & _
                 " ) OR ( " & _
                 " LORRIRIA_STAT.UNIT_CD = '2'  " & _
                 "  AND LORRIRIA_STAT.PATIENT_NO = HSP_CH.PATIENT_NO " & _
                 " )) " & _
                 " ) MHC " & _
                " ) MHC_GRP " & _
                " ) MHC_M " & _
                " LEFT JOIN QUAVOTEC_BASICINFO BI " & _
                " ON MHC_M.PATIENT_NO = BI.PATIENT_NO " & _
                " LEFT JOIN MTM_DEPT DEPT_M " & _
                " ON MHC_M.DEPT_CD = DEPT_M.DEPT_CD " & _
                " LEFT JOIN MTM_LENDITEM " & _
                " ON MHC_M.LENDITEM_CD = MTM_LENDITEM.LENDITEM_CD " & _
                " LEFT JOIN MTM_LENDAIM " & _
                " ON MHC_M.LENDAIM_CD = MTM_LENDAIM.LENDAIM_CD" & _
                " LEFT JOIN XTM_STAFF STAFF_M" & _
                " ON MHC_M.BORROWER_CD = STAFF_M.STAFF_CD " & _
                " LEFT JOIN XTM_STAFFDIV STAFFDIV_M " & _
                " ON MHC_M.BORROWER_DIV = STAFFDIV_M.STAFFDIV_CD " & _
                " LEFT JOIN MTM_LENDITEM_LCT " & _
                " ON MHC_M.LCT_CD = MTM_LENDITEM_LCT.LCT_CD" & _
                " WHERE ISSUE_DT < LASTLEFTHSP_DT" & _
                " ORDER BY " & _
                " PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC" _
                , False)


                        ' Unit '0' rows join HSP_CH on patient, stay and CH_NO; unit '1' rows join
                        ' on patient and stay; unit '2' rows join on patient only. So '1' and '2'
                        ' rows can match several CH rows, but their CASE columns blank the CH side
                        ' (and for '2' the stay side too), which lets DISTINCT fold them into one
                        ' row. The final WHERE is evaluated before the SELECT list, so
                        ' LASTLEFTHSP_DT there is BI's own column, not the formatted alias. A
                        ' missing BI row or a null date makes that test unknown and drops the row.
                        objDb.execQueryDa(pdtPrepare)
                        ' The function returns whatever ChkDspCount reports for the filled table.
                        rtn = Me.ChkDspCount(pdtPrepare, True)
                    End Using

                    ' Marks every loaded row Unchanged, so only edits made after loading show up
                    ' as changes in the row state.
                    pdtPrepare.AcceptChanges()

                    'データグリットビューに設定する
                    dgv156ZALVANO020F010.DataSource = pdtPrepare
                    ' Reached only after the fill, the count check and the binding succeed.
                    ' Resetting isRetry ends the loop, which matters because a deadlock on an
                    ' earlier pass left it True.
                    isRetry = False

                Catch sex As System.Data.SqlClient.SqlException
                    '例外がデッドロックかを判定
                    If sex.Number <> clsSysMst.sqlErrCode.DeadLock Then
                        'デッドロックではない場合そのまま例外をスロー
                        isRetry = False
                        ' Non-deadlock SQL errors get no retry; they leave the loop at once and
                        ' pass through the outer Catch.
                        Throw
                    End If

                    ' retryCount counts retries, not attempts. At most C_DEADLOCK_RETRY + 1 runs
                    ' are made; e.g. a limit of 3 allows 4 runs before the exception propagates.
                    ' Each retry opens a new clsDB.
                    If retryCount >= C_DEADLOCK_RETRY Then
                        '規定の回数再実行しても例外が発生する場合は、
                        'そのまま例外をスローする。
                        Throw
                    Else
                        'リトライ
                        retryCount = retryCount + 1
                        ' The next pass reruns the whole query from scratch through a fresh clsDB;
                        ' no wait is made between attempts.
                        isRetry = True
                    End If
                End Try
            Loop While isRetry

        Catch ex As Exception
            ' Throw without an argument rethrows the same exception with its stack trace, so a
            ' deadlock that outlasted the retries, or any other error, reaches the caller as
            ' raised.
            Throw
        End Try
        ' Reached only when an attempt completed, so rtn holds ChkDspCount's result for the loaded
        ' rows.
        Return rtn

    End Function

    ''' <summary>
    ''' ソートパラメータの設定を行う
    ''' </summary>
    Private Sub SetGridSortCriteriaPrepare(sDataPropertyNm As String)

        log(clsSysMst.logLevel.DBG, "SetGridSortCriteriaPrepare", "（返却督促準備）ソート配列設定処理 Start")

        ' Holds DictionaryEntry pairs of column name and sort type in the order they are added:
        ' display-order column, code column, then the remaining default keys.
        Dim listHTSortKeyItem As ArrayList
        Try
            listHTSortKeyItem = New ArrayList(0)
            ' Criteria from any earlier click are dropped, so only the most recent column's
            ' criteria are kept.
            cliGridSort.Clear()

            ' Must stay in step with the query's ORDER BY. There are no spaces after the commas,
            ' so after Trim each entry is either a bare column name or a name plus " DESC", and
            ' the name matches the Item_Cd and Item_DspOrder comparisons below.
            Dim strBHC As String = " PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC"
            ' Trim runs on the whole string before Split, so only the leading space of the first
            ' entry is removed; the split yields three entries.
            Dim strSort() As String = strBHC.Trim.Split(CChar(","))

            Dim stSortKeyItem As SortKeyItem
            ' Item_DspOrder and Item_Cd from this lookup are the column names that lead the
            ' criteria and that the default keys are checked against.
            stSortKeyItem = GetGridSortKeyItem(sDataPropertyNm)

            'ソート項目
            'つづき項目
            If String.IsNullOrEmpty(stSortKeyItem.Item_DspOrder) = False Then
                ' Added only when the clicked item has a display-order column, so the display
                ' order outranks the code. E.g. Item_DspOrder X_ORD and Item_Cd X_CD give X_ORD
                ' Asc, X_CD Asc, then PATIENT_NO Asc, HSP_HISTORY_NO Desc, CH_NO Desc.
                listHTSortKeyItem.Add(New DictionaryEntry(stSortKeyItem.Item_DspOrder, clsGridSort.Enum_SortType.SortAsc))
            End If
            'コード
            listHTSortKeyItem.Add(New DictionaryEntry(stSortKeyItem.Item_Cd, clsGridSort.Enum_SortType.SortAsc))

            'クリックした項目以外をListに追加
            Dim stype As clsGridSort.Enum_SortType
            Dim col As String
            ' Walks the default keys in their ORDER BY order, so those that remain keep that
            ' relative order after the clicked item's keys.
            For index As Integer = 0 To strSort.GetUpperBound(0)
                ' An entry ending in CST_SORT_DESC is descending and has that text removed by
                ' Replace to leave the column name; any other entry is ascending and used as is.
                ' The clicked item's own columns above are always ascending.
                If strSort(index).EndsWith(CST_SORT_DESC) = True Then
                    stype = clsGridSort.Enum_SortType.SortDesc
                    col = strSort(index).Replace(CST_SORT_DESC, String.Empty)
                Else
                    stype = clsGridSort.Enum_SortType.SortAsc
                    col = strSort(index)
                End If
                ' Default keys equal to a key already added are skipped, so no column appears
                ' twice. E.g. clicking a column whose Item_Cd is PATIENT_NO gives PATIENT_NO Asc,
                ' HSP_HISTORY_NO Desc, CH_NO Desc.
                If col <> stSortKeyItem.Item_DspOrder AndAlso col <> stSortKeyItem.Item_Cd Then
                    ' E.g. an Item_Cd of HSP_HISTORY_NO with no display-order column yields
                    ' HSP_HISTORY_NO Asc, PATIENT_NO Asc, CH_NO Desc. The clicked column moves to
                    ' the front as ascending, and the default descending entry for it is dropped.
                    listHTSortKeyItem.Add(New DictionaryEntry(col, stype))
                End If
            Next

            ' The criteria are stored under the clicked column's data property name; cliGridSort
            ' was cleared above, so that is the only entry.
            cliGridSort.Add(sDataPropertyNm, listHTSortKeyItem)

        Catch ex As Exception
            ' Rethrown as is; the Finally block still runs and clears the local list reference.
            Throw
        Finally
            ' Only the local variable is cleared; the list object itself is left unchanged.
            listHTSortKeyItem = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' ソート文字列作成処理
    ''' </summary>
    ''' <returns>文字列（ソートキー項目）</returns>
    Private Function GetSortOrderPrepare(strSort As String) As String

        log(clsSysMst.logLevel.DBG, "GetSortOrderPrepare", "（返却督促準備）ソート文字列付加 Start")

        ' Each output key is appended with a leading comma; the first comma is cut off when the
        ' result is returned.
        Dim strOrder As New StringBuilder(0)
        ' Output keys in order: the mapped or unchanged entries of strSort first, then the three
        ' default keys.
        Dim alColmOrder As ArrayList = New ArrayList(0)
        Dim isMatchColFlg As Boolean

        Try
            ' Entries are not trimmed, so a space after a comma would stop the match against
            ' SortBeforePrepare.
            Dim aryColm() As String = strSort.Split(CChar(","))

            'ソート文字列作成 ※ループ数は選択されたソート数になる
            For i As Integer = 0 To aryColm.Length - 1

                ' Reset for each entry so that an entry with no mapping is still written once,
                ' unchanged.
                isMatchColFlg = False

                'ソート文字列（項目）
                For j As Integer = 0 To SortBeforePrepare.Length - 1

                    ' Compares with CST_SORT_DESC stripped, so ascending and descending forms of a
                    ' column both match. SortBeforePrepare, SortAfterKey1Prepare and
                    ' SortAfterKey2Prepare are read at the same index, so the three arrays must
                    ' stay aligned and be no shorter than SortBeforePrepare.
                    If SortBeforePrepare(j) = aryColm(i).Replace(CST_SORT_DESC, String.Empty) Then

                        ' Key1 is optional: an empty entry means the column maps to Key2 alone.
                        If String.IsNullOrEmpty(SortAfterKey1Prepare(j)) = False Then
                            ' Replace swaps only the name and keeps any " DESC" suffix. E.g. with
                            ' before "X", key1 "X_ORD" and key2 "X_CD", "X DESC" becomes "X_ORD
                            ' DESC","X_CD DESC".
                            alColmOrder.Add(aryColm(i).Replace(SortBeforePrepare(j), SortAfterKey1Prepare(j)))
                        End If
                        ' Key2 is always written for a matched column, after Key1 when present, so
                        ' one input entry can yield two sort keys.
                        alColmOrder.Add(aryColm(i).Replace(SortBeforePrepare(j), SortAfterKey2Prepare(j)))
                        isMatchColFlg = True
                        ' Exit For takes the first matching index, so a repeated name later in
                        ' SortBeforePrepare is never used.
                        Exit For

                    End If
                Next

                ' Columns with no mapping go into the sort string unchanged.
                If isMatchColFlg = False Then
                    alColmOrder.Add(aryColm(i))
                End If
            Next

            '----ソート文字列（項目）
            alColmOrder.Add("PATIENT_NO")           'ｿｰﾄキー1
            ' The default keys are appended after every requested key with no duplicate check, so
            ' they act only as tie-breakers and match the query's ORDER BY.
            alColmOrder.Add("HSP_HISTORY_NO DESC")
            alColmOrder.Add("CH_NO DESC")
            ' E.g. an entry X plus CST_SORT_DESC, with before X, key1 X_ORD and key2 X_CD, gives
            ' X_ORD and X_CD each followed by CST_SORT_DESC, then PATIENT_NO, HSP_HISTORY_NO DESC
            ' and CH_NO DESC, all joined by commas.
            For i As Integer = 0 To alColmOrder.Count - 1
                strOrder.Append("," & alColmOrder(i).ToString)
            Next
            '----

            alColmOrder = Nothing

        Catch ex As Exception
            ' Rethrown as is; a Nothing strSort, for instance, fails at Split and surfaces here.
            Throw
        End Try

        ' Drops the leading comma. The list always holds at least the three default keys, so the
        ' string is never empty.
        Return strOrder.ToString.Substring(1)

    End Function

    ''' <summary>
    ''' 返却督促準備データ更新時チェック
    ''' </summary>
    ''' <returns>チェック結果</returns>
    Private Function ChkUpdatePrepare() As Boolean

        log(clsSysMst.logLevel.DBG, "ChkUpdatePrepare", "（返却督促準備）更新時チェック Start")

        Try


            ' Control-level validation runs first; if it fails, none of the checks below are made.
            If ValidateChildren() = False Then
                '項目に入力エラーがある場合
                Return False
            End If

            ' Only the input belonging to the checked option is required; the other two are
            ' ignored whatever they hold.
            If rdo159ZALVANO020F010.Checked = True AndAlso String.IsNullOrEmpty(nud160ZALVANO020F010.Text) Then
                ' Each failed check only records an error through addErrList and carries on, so
                ' the later checks still run.
                Me.addErrList("E0001", nud160ZALVANO020F010.Name, "最終退院日加算日数", Nothing)
            End If

            ' An unset return date is detected by comparing the box text with DT_EMPTYDATE.
            If rdo162ZALVANO020F010.Checked = True AndAlso dte163ZALVANO020F010.Text = DT_EMPTYDATE Then
                ' E0001 is shared by the three required-input checks; the control name and label
                ' passed with it tell them apart.
                Me.addErrList("E0001", dte163ZALVANO020F010.Name, "返却予定日", Nothing)
            End If

            ' Emptiness is judged by the control's Text, not by any numeric value it holds.
            If rdo164ZALVANO020F010.Checked = True AndAlso String.IsNullOrEmpty(nud165ZALVANO020F010.Text) Then
                Me.addErrList("E0001", nud165ZALVANO020F010.Name, "貸出日加算日数", Nothing)
            End If

            ' The count labels are refreshed from the grid before lbl152's text is compared with
            ' "0".
            SetCountDgv(dgv156ZALVANO020F010, lbl152ZALVANO020F010, lbl154ZALVANO020F010)
            'データグリットビューにデータがなければ、エラー
            If lbl152ZALVANO020F010.Text = 0.ToString Then
                ' An empty grid blocks the update even when every input is filled.
                Me.addErrList("E0005", dgv156ZALVANO020F010.Name, "一覧", Nothing)
            End If

            ' Errors are collected first and shown together, so all missing inputs are reported at
            ' once.
            If getErrCount() > 0 Then
                'チェックエラーの場合、エラー内容を表示
                nextErrForm()
                ' nextErrForm is called only when errors exist. The method then reports failure,
                ' so ExecPrepare stops before asking for confirmation.
                Return False
            End If

            ' True only when ValidateChildren passed and the checks above recorded no errors.
            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 返却督促準備更新処理
    ''' </summary>
    Private Sub ExecPrepare()

        log(clsSysMst.logLevel.DBG, "ExecPrepare", "（返却督促準備）返却督促準備処理実行 Start")

        Try
            '更新時チェック
            If Me.ChkUpdatePrepare() = False Then
                ' Exit Sub inside the Try still runs Finally, which resets the cursor; nothing has
                ' changed the cursor yet, so this has no visible effect.
                Exit Sub
            End If

            'データ更新の確認メッセージ表示
            If Me.confMsg("Q0005", {"更新", Nothing}) = MsgBoxResult.No Then
                ' Answering No ends here with no update and no further message.
                Exit Sub
            End If

            ' The Finally block restores the cursor on every path, including an exception from the
            ' update.
            Me.Cursor = Cursors.WaitCursor

            '更新処理
            If Me.UpdPrepare() = True Then
                ' Row formatting and button state are refreshed only after a successful update.
                Me.SetFormatGridRow(dgv156ZALVANO020F010, htDgvColNmPrepare)
                'ボタンコントロールの制御
                Me.SetControlPrintPrepare()

                'エラー件数をチェック
                If Me.getZALVANO_ErrCount() <= 0 Then
                    '更新完了メッセージ表示
                    Me.showMsg("I0006", {"更新", Nothing})
                End If
                ' When getZALVANO_ErrCount, a separate count from the getErrCount used by the
                ' input checks, reports errors, the completion message is skipped, but focus still
                ' moves to btn147. When UpdPrepare returns False, none of this runs and no message
                ' is shown here.
                btn147ZALVANO020F010.Focus()
            End If

        Catch ex As Exception
            ' Rethrown to the caller; the Finally block restores the default cursor as the
            ' exception leaves.
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try


    End Sub


End Class
