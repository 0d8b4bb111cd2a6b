Imports TELREMEX

Partial Public Class LMS020F010
    Inherits LMS000F010

    'コンボ用テーブル

    '-----
    '更新処理
    '                   とりあえずプライマリキーがある外部テーブルは１レコードだけ更新処理を行う。
    '                   複数レコードで登録される場合は別途作り込みが必要
    Private Sub fncLTMCopy(ByVal db As TELREMEX.clsDB)

        ' Copies the related master rows of the item chosen in cmb119 to the item code in txt004.
        ' All source tables are read first on a separate connection that is closed again. Each
        ' target table is then cleared and refilled through the caller's db, so every write runs
        ' on that one object.
        log(clsSysMst.logLevel.ERR, "fncLTMCopy", "マスタ複写開始 Start")

        Dim sql As String
        ' Each of these tables holds the source item's rows of one master and is disposed in the
        ' Finally block.
        Dim dtLTM_MNGITEMMNGSTATUS As DataTable = Nothing           '物品管理状況者マスタ
        Dim dtLTM_MNGITEMKEEPLCT As DataTable = Nothing             '保管場所マスタ
        Dim dtLTM_LENDCMB As DataTable = Nothing                    '貸出用備品組み合わせマスタ
        Dim dtLTM_DIV1 As DataTable = Nothing                       '区分１マスタ
        Dim dtLTM_DIV2 As DataTable = Nothing                       '物品種類マスタ
        Dim dtLTM_DIV1_GRP As DataTable = Nothing                   '区分１グループマスタ
        Dim dtLTM_DIV2_GRP As DataTable = Nothing                   '物品種類グループマスタ
        Dim dtLTM_LENDAIM_KEEPLCT As DataTable = Nothing            '貸出目的初期選択保管場所マスタ
        ' intcnt takes the row count of each execNonQuery in turn and is overwritten by the next
        ' one.
        Dim intcnt As Integer                                       '処理結果件数
        ' workdr1 to workdr8 are the loop rows of the eight tables, numbered in the order the
        ' tables are written.
        Dim workdr1 As DataRow                                      'データロー（macro)  
        Dim workdr2 As DataRow                                      'データロー（macro)  
        Dim workdr3 As DataRow                                      'データロー（macro)  
        Dim workdr4 As DataRow                                      'データロー（macro)  
        Dim workdr5 As DataRow                                      'データロー（macro)  
        Dim workdr6 As DataRow                                      'データロー（macro)  
        Dim workdr7 As DataRow                                      'データロー（macro)  
        Dim workdr8 As DataRow                                      'データロー（macro)

        Try
            '関連マスタからデータを取得
            Using db1 As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)

                ' 物品管理状況者マスタ
                sql = "SELECT MNGITEM_CD, MNGSTATUS_CD, MNGSTATUS_NM, MNGSTATUS_RNM, " _
                    & " DSPORDER, FIXED_CD1, FIXED_CD2, FIXED_CD3, COLOR_CD_R, COLOR_CD_G, COLOR_CD_B" _
                    & " FROM LTM_MNGITEMMNGSTATUS WHERE MNGITEM_CD = @MNGITEM_CD " _
                    & " ORDER BY DSPORDER, MNGSTATUS_CD"
                ' Every source table is read before the first DELETE. Even when cmb119 and txt004
                ' hold the same code, the rows are captured before they are removed, and the
                ' inserts put them back with the new user and time. Rows come back in DSPORDER
                ' order and are inserted in that order.
                dtLTM_MNGITEMMNGSTATUS = getLTM(db1, sql)

                sql = "SELECT MNGITEM_CD, KEEPLCT_CD, KEEPLCT_NM, KEEPLCT_RNM, " _
                    & "DSPORDER, FIXED_CD1, FIXED_CD2 FROM LTM_MNGITEMKEEPLCT WHERE MNGITEM_CD = @MNGITEM_CD " _
                    & " ORDER BY DSPORDER, KEEPLCT_CD"
                ' Keep places come back in display order and carry FIXED_CD1 and FIXED_CD2 but no
                ' colour columns.
                dtLTM_MNGITEMKEEPLCT = getLTM(db1, sql)

                ' 貸出用備品組み合わせマスタ
                sql = "SELECT MNGITEM_CD, DIV_CD, CMB_CD, CMBCNT_NM, CMBCNT_RNM, DSPORDER " _
                    & "FROM LTM_LENDCMB WHERE MNGITEM_CD = @MNGITEM_CD " _
                    & " ORDER BY DSPORDER, DIV_CD, CMB_CD"
                ' LTM_LENDCMB is read here and later replaced whatever cmb102 shows, unlike the
                ' two division tables.
                dtLTM_LENDCMB = getLTM(db1, sql)

                ' 区分１マスタ
                sql = "SELECT MNGITEM_CD, DIV1_CD, DIV1_NM, DIV1_RNM, DIV1_GRP_CD, " _
                    & "DSPORDER, FIXED_CD1 FROM LTM_DIV1 WHERE MNGITEM_CD = @MNGITEM_CD " _
                    & " ORDER BY MNGITEM_CD, DSPORDER, DIV1_CD"
                ' Both division tables are always read, although they are written only in the
                ' cmb102 blocks. MNGITEM_CD leads the ORDER BY but is the same on every row, so
                ' the order is by DSPORDER and then by code.
                dtLTM_DIV1 = getLTM(db1, sql)

                ' 区分２マスタ
                sql = "SELECT MNGITEM_CD, DIV2_CD, DIV2_NM, DIV2_RNM, DIV2_GRP_CD, " _
                    & "DSPORDER, FIXED_CD1 FROM LTM_DIV2 WHERE MNGITEM_CD = @MNGITEM_CD " _
                    & " ORDER BY MNGITEM_CD, DSPORDER, DIV2_CD"
                dtLTM_DIV2 = getLTM(db1, sql)

                ' 区分１グループマスタ
                sql = "SELECT MNGITEM_CD, DIV1_GRP_CD, DIV1_GRP_NM, DIV1_GRP_RNM, DSPORDER " _
                    & "FROM LTM_DIV1_GRP WHERE MNGITEM_CD = @MNGITEM_CD" _
                    & " ORDER BY DSPORDER, DIV1_GRP_CD"
                ' Both group tables are read here and later replaced on every copy.
                dtLTM_DIV1_GRP = getLTM(db1, sql)

                ' 区分２グループマスタ
                sql = "SELECT MNGITEM_CD, DIV2_GRP_CD, DIV2_GRP_NM, DIV2_GRP_RNM, DSPORDER " _
                    & "FROM LTM_DIV2_GRP WHERE MNGITEM_CD = @MNGITEM_CD" _
                    & " ORDER BY DSPORDER, DIV2_GRP_CD"
                dtLTM_DIV2_GRP = getLTM(db1, sql)

                ' 貸出目的初期選択保管場所マスタ
                sql = "SELECT MNGITEM_CD, LENDAIM_CD, KEEPLCT_CD FROM LTM_LENDAIM_KEEPLCT" _
                    & " WHERE MNGITEM_CD = @MNGITEM_CD ORDER BY LENDAIM_CD"

                ' The last read has no DSPORDER column and is ordered by LENDAIM_CD only.
                dtLTM_LENDAIM_KEEPLCT = getLTM(db1, sql)

            End Using

            ' 物品管理状況者マスタの更新
            db.setSQL("DELETE FROM LTM_MNGITEMMNGSTATUS WHERE MNGITEM_CD=@MNGITEM_CD", False)
            ' No transaction is begun or ended in this method, so these writes are grouped only by
            ' whatever the caller has set up on db. The DELETE keys on the target code from txt004
            ' and removes all of the target's rows in this table, so target rows whose codes the
            ' source lacks are gone after the copy.
            db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@MNGITEM_CD", txt004LMS020F010.Text)
            intcnt = db.execNonQuery(False)

            db.setSQL("INSERT INTO LTM_MNGITEMMNGSTATUS (" _
                    & "  MNGITEM_CD" _
                    & ", MNGSTATUS_CD" _
                    & ", MNGSTATUS_NM" _
                    & ", MNGSTATUS_RNM" _
                    & ", COLOR_CD_R" _
                    & ", COLOR_CD_G" _
                    & ", COLOR_CD_B" _
                    & ", DSPORDER" _
                    & ", FIXED_CD1" _
                    & ", FIXED_CD2" _
                    & ", FIXED_CD3" _
                    & ", LASTUPDUSER_CD" _
                    & ", LASTUPD_DT" _
                    & ") VALUES (" _
                    & " @MNGITEM_CD" _
                    & ",@MNGSTATUS_CD" _
                    & ",@MNGSTATUS_NM" _
                    & ",@MNGSTATUS_RNM" _
                    & ",@COLOR_CD_R" _
                    & ",@COLOR_CD_G" _
                    & ",@COLOR_CD_B" _
                    & ",@DSPORDER" _
                    & ",@FIXED_CD1" _
                    & ",@FIXED_CD2" _
                    & ",@FIXED_CD3" _
                    & ",@LASTUPDUSER_CD" _
                    & ",@LASTUPD_DT" _
                    & ")", False)
            ' Parameters are declared once per INSERT, and only their values change per row.
            db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@MNGSTATUS_NM", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@MNGSTATUS_RNM", clsDB.Enum_dbType.dbNVarChar)
            ' The colour, display order and fixed code parameters are declared as Int, while the
            ' codes and names are NVarChar.
            db.setParam("@COLOR_CD_R", clsDB.Enum_dbType.dbInt)
            db.setParam("@COLOR_CD_G", clsDB.Enum_dbType.dbInt)
            db.setParam("@COLOR_CD_B", clsDB.Enum_dbType.dbInt)
            db.setParam("@DSPORDER", clsDB.Enum_dbType.dbInt)
            db.setParam("@FIXED_CD1", clsDB.Enum_dbType.dbInt)
            db.setParam("@FIXED_CD2", clsDB.Enum_dbType.dbInt)
            db.setParam("@FIXED_CD3", clsDB.Enum_dbType.dbInt)
            db.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

            ' An empty source table inserts nothing here, which leaves the target with no rows in
            ' this table after the DELETE above.
            For Each workdr1 In dtLTM_MNGITEMMNGSTATUS.Rows
                ' Each copied row is stamped with the target code from txt004 and the current
                ' login, not with the source's code or user.
                db.setVal("@MNGITEM_CD", txt004LMS020F010.Text)
                ' Columns are sent as ToString even for Int parameters, so a DBNull column arrives
                ' as an empty string.
                db.setVal("@MNGSTATUS_CD", workdr1("MNGSTATUS_CD").ToString)
                db.setVal("@MNGSTATUS_NM", workdr1("MNGSTATUS_NM").ToString)
                db.setVal("@MNGSTATUS_RNM", workdr1("MNGSTATUS_RNM").ToString)
                ' Colour columns are read from the row by name. Their position in the SELECT,
                ' after FIXED_CD3, therefore does not matter to the INSERT, which lists them
                ' before DSPORDER.
                db.setVal("@COLOR_CD_R", workdr1("COLOR_CD_R").ToString)
                db.setVal("@COLOR_CD_G", workdr1("COLOR_CD_G").ToString)
                db.setVal("@COLOR_CD_B", workdr1("COLOR_CD_B").ToString)
                db.setVal("@DSPORDER", workdr1("DSPORDER").ToString)
                db.setVal("@FIXED_CD1", workdr1("FIXED_CD1").ToString)
                db.setVal("@FIXED_CD2", workdr1("FIXED_CD2").ToString)
                db.setVal("@FIXED_CD3", workdr1("FIXED_CD3").ToString)
                ' getLoginId is read for every row, so each copied row records the user running
                ' the copy.
                db.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId())
                ' Date.Now is read for each row, so rows from one copy can carry slightly
                ' different update times.
                db.setVal("@LASTUPD_DT", Date.Now)
                intcnt = db.execNonQuery(False)
            Next

            ' 保管場所マスタ
            db.setSQL("DELETE FROM LTM_MNGITEMKEEPLCT WHERE MNGITEM_CD=@MNGITEM_CD", False)
            ' Each statement declares its parameters again after its setSQL, here and in every
            ' block below, before any value is set.
            db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@MNGITEM_CD", txt004LMS020F010.Text)
            intcnt = db.execNonQuery(False)

            db.setSQL("INSERT INTO LTM_MNGITEMKEEPLCT (" _
                    & "  MNGITEM_CD" _
                    & ", KEEPLCT_CD" _
                    & ", KEEPLCT_NM" _
                    & ", KEEPLCT_RNM" _
                    & ", DSPORDER" _
                    & ", FIXED_CD1" _
                    & ", FIXED_CD2" _
                    & ", LASTUPDUSER_CD" _
                    & ", LASTUPD_DT" _
                    & ") VALUES (" _
                    & " @MNGITEM_CD" _
                    & ",@KEEPLCT_CD" _
                    & ",@KEEPLCT_NM" _
                    & ",@KEEPLCT_RNM" _
                    & ",@DSPORDER" _
                    & ",@FIXED_CD1" _
                    & ",@FIXED_CD2" _
                    & ",@LASTUPDUSER_CD" _
                    & ",@LASTUPD_DT" _
                    & ")", False)
            db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@KEEPLCT_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@KEEPLCT_NM", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@KEEPLCT_RNM", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@DSPORDER", clsDB.Enum_dbType.dbInt)
            db.setParam("@FIXED_CD1", clsDB.Enum_dbType.dbInt)
            db.setParam("@FIXED_CD2", clsDB.Enum_dbType.dbInt)
            db.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

            ' Keep place codes are copied unchanged, so each target keep place has the same code,
            ' names, order and both fixed codes as in the source.
            For Each workdr2 In dtLTM_MNGITEMKEEPLCT.Rows
                db.setVal("@MNGITEM_CD", txt004LMS020F010.Text)
                db.setVal("@KEEPLCT_CD", workdr2("KEEPLCT_CD").ToString)
                db.setVal("@KEEPLCT_NM", workdr2("KEEPLCT_NM").ToString)
                db.setVal("@KEEPLCT_RNM", workdr2("KEEPLCT_RNM").ToString)
                db.setVal("@DSPORDER", workdr2("DSPORDER").ToString)
                db.setVal("@FIXED_CD1", workdr2("FIXED_CD1").ToString)
                db.setVal("@FIXED_CD2", workdr2("FIXED_CD2").ToString)
                db.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId())
                db.setVal("@LASTUPD_DT", Date.Now)
                intcnt = db.execNonQuery(False)
            Next

            '貸出用備品組み合わせマスタの更新　2014/02/04 ※コピーOK仕様追加
            db.setSQL("DELETE FROM LTM_LENDCMB WHERE MNGITEM_CD=@MNGITEM_CD", False)
            ' The combination table is cleared for the target item and then refilled from the
            ' source rows read earlier.
            db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@MNGITEM_CD", txt004LMS020F010.Text)
            intcnt = db.execNonQuery(False)

            db.setSQL("INSERT INTO LTM_LENDCMB (" _
                    & "  MNGITEM_CD" _
                    & ", DIV_CD" _
                    & ", CMB_CD" _
                    & ", CMBCNT_NM" _
                    & ", CMBCNT_RNM" _
                    & ", DSPORDER" _
                    & ", LASTUPDUSER_CD" _
                    & ", LASTUPD_DT" _
                    & ") VALUES (" _
                    & " @MNGITEM_CD" _
                    & ",@DIV_CD" _
                    & ",@CMB_CD" _
                    & ",@CMBCNT_NM" _
                    & ",@CMBCNT_RNM" _
                    & ",@DSPORDER" _
                    & ",@LASTUPDUSER_CD" _
                    & ",@LASTUPD_DT" _
                    & ")", False)
            db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@DIV_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@CMB_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@CMBCNT_NM", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@CMBCNT_RNM", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@DSPORDER", clsDB.Enum_dbType.dbInt)
            db.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

            ' Each combination row keeps its DIV_CD, CMB_CD, names and order. Only MNGITEM_CD, the
            ' user and the time differ from the source.
            For Each workdr3 In dtLTM_LENDCMB.Rows
                db.setVal("@MNGITEM_CD", txt004LMS020F010.Text)
                db.setVal("@DIV_CD", workdr3("DIV_CD").ToString)
                db.setVal("@CMB_CD", workdr3("CMB_CD").ToString)
                db.setVal("@CMBCNT_NM", workdr3("CMBCNT_NM").ToString)
                db.setVal("@CMBCNT_RNM", workdr3("CMBCNT_RNM").ToString)
                db.setVal("@DSPORDER", workdr3("DSPORDER").ToString)
                db.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId())
                db.setVal("@LASTUPD_DT", Date.Now)
                intcnt = db.execNonQuery(False)
            Next

            ' Division 1 and division 2 rows are replaced only when cmb102 shows "0". Otherwise
            ' the target keeps its own LTM_DIV1 and LTM_DIV2 rows, while the two group tables
            ' further down are still replaced from the source.
            If cmb102LMS020F010.Text = CStr(0) Then
                '区分１マスタ
                db.setSQL("DELETE FROM LTM_DIV1 WHERE MNGITEM_CD=@MNGITEM_CD", False)
                ' CStr(0) is the text "0", so a combo showing "00" or " 0" does not match, and
                ' this block is skipped.
                db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                db.setVal("@MNGITEM_CD", txt004LMS020F010.Text)
                intcnt = db.execNonQuery(False)

                db.setSQL("INSERT INTO LTM_DIV1 (" _
                        & "  MNGITEM_CD" _
                        & ", DIV1_CD" _
                        & ", DIV1_NM" _
                        & ", DIV1_RNM" _
                        & ", DIV1_GRP_CD" _
                        & ", DSPORDER" _
                        & ", FIXED_CD1" _
                        & ", LASTUPDUSER_CD" _
                        & ", LASTUPD_DT" _
                        & ") VALUES (" _
                        & " @MNGITEM_CD" _
                        & ",@DIV1_CD" _
                        & ",@DIV1_NM" _
                        & ",@DIV1_RNM" _
                        & ",@DIV1_GRP_CD" _
                        & ",@DSPORDER" _
                        & ",@FIXED_CD1" _
                        & ",@LASTUPDUSER_CD" _
                        & ",@LASTUPD_DT" _
                        & ")", False)
                db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@DIV1_CD", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@DIV1_NM", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@DIV1_RNM", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@DIV1_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@DSPORDER", clsDB.Enum_dbType.dbInt)
                db.setParam("@FIXED_CD1", clsDB.Enum_dbType.dbInt)
                db.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

                For Each workdr4 In dtLTM_DIV1.Rows
                    db.setVal("@MNGITEM_CD", txt004LMS020F010.Text)
                    db.setVal("@DIV1_CD", workdr4("DIV1_CD").ToString)
                    db.setVal("@DIV1_NM", workdr4("DIV1_NM").ToString)
                    db.setVal("@DIV1_RNM", workdr4("DIV1_RNM").ToString)
                    ' DIV1_GRP_CD is copied unchanged, so it names group codes that the
                    ' LTM_DIV1_GRP copy below writes for the same target item.
                    db.setVal("@DIV1_GRP_CD", workdr4("DIV1_GRP_CD").ToString)
                    db.setVal("@DSPORDER", workdr4("DSPORDER").ToString)
                    db.setVal("@FIXED_CD1", workdr4("FIXED_CD1").ToString)
                    db.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId())
                    db.setVal("@LASTUPD_DT", Date.Now)
                    intcnt = db.execNonQuery(False)
                Next

            End If

            ' This uses the same cmb102 test as the division 1 block, so both division tables are
            ' either replaced together or both kept.
            If cmb102LMS020F010.Text = CStr(0) Then
                ' 区分２マスタ
                db.setSQL("DELETE FROM LTM_DIV2 WHERE MNGITEM_CD=@MNGITEM_CD", False)
                ' The division 2 block deletes and refills the target's rows in the same way as
                ' division 1, under the same cmb102 test.
                db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                db.setVal("@MNGITEM_CD", txt004LMS020F010.Text)
                intcnt = db.execNonQuery(False)

                db.setSQL("INSERT INTO LTM_DIV2 (" _
                        & "           MNGITEM_CD        " _
                        & ", DIV2_CD        " _
                        & ", DIV2_NM        " _
                        & ", DIV2_RNM        " _
                        & ", DIV2_GRP_CD        " _
                        & ", DSPORDER        " _
                        & ", FIXED_CD1        " _
                        & ", LASTUPDUSER_CD        " _
                        & ", LASTUPD_DT )" _
                        & " VALUES (        " _
                        & "  @MNGITEM_CD        " _
                        & ",@DIV2_CD        " _
                        & ",@DIV2_NM        " _
                        & ",@DIV2_RNM        " _
                        & ",@DIV2_GRP_CD        " _
                        & ",@DSPORDER        " _
                        & ",@FIXED_CD1        " _
                        & ",@LASTUPDUSER_CD        " _
                        & ",@LASTUPD_DT)", False)
                db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@DIV2_CD", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@DIV2_NM", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@DIV2_RNM", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@DIV2_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@DSPORDER", clsDB.Enum_dbType.dbInt)
                db.setParam("@FIXED_CD1", clsDB.Enum_dbType.dbInt)
                db.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

                For Each workdr5 In dtLTM_DIV2.Rows
                    db.setVal("@MNGITEM_CD", txt004LMS020F010.Text)
                    db.setVal("@DIV2_CD", workdr5("DIV2_CD").ToString)
                    db.setVal("@DIV2_NM", workdr5("DIV2_NM").ToString)
                    db.setVal("@DIV2_RNM", workdr5("DIV2_RNM").ToString)
                    ' DIV2_GRP_CD is carried over unchanged, matching the codes written to
                    ' LTM_DIV2_GRP further down.
                    db.setVal("@DIV2_GRP_CD", workdr5("DIV2_GRP_CD").ToString)
                    db.setVal("@DSPORDER", workdr5("DSPORDER").ToString)
                    db.setVal("@FIXED_CD1", workdr5("FIXED_CD1").ToString)
                    db.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId())
                    db.setVal("@LASTUPD_DT", Date.Now)
                    intcnt = db.execNonQuery(False)
                Next

            End If

            '区分１グループマスタ
            db.setSQL("DELETE FROM LTM_DIV1_GRP WHERE MNGITEM_CD=@MNGITEM_CD", False)
            ' The division 1 groups are replaced on every copy, whatever cmb102 shows. When the
            ' division rows were kept, they keep their own DIV1_GRP_CD values.
            db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@MNGITEM_CD", txt004LMS020F010.Text)
            intcnt = db.execNonQuery(False)

            db.setSQL("INSERT INTO LTM_DIV1_GRP (" _
                    & "  MNGITEM_CD" _
                    & ", DIV1_GRP_CD" _
                    & ", DIV1_GRP_NM" _
                    & ", DIV1_GRP_RNM" _
                    & ", DSPORDER" _
                    & ", LASTUPDUSER_CD" _
                    & ", LASTUPD_DT" _
                    & ") VALUES (" _
                    & " @MNGITEM_CD" _
                    & ",@DIV1_GRP_CD" _
                    & ",@DIV1_GRP_NM" _
                    & ",@DIV1_GRP_RNM" _
                    & ",@DSPORDER" _
                    & ",@LASTUPDUSER_CD" _
                    & ",@LASTUPD_DT" _
                    & ")", False)
            db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@DIV1_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@DIV1_GRP_NM", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@DIV1_GRP_RNM", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@DSPORDER", clsDB.Enum_dbType.dbInt)
            db.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

            ' Group rows are inserted in the source's DSPORDER order, with their stored order
            ' values.
            For Each workdr6 In dtLTM_DIV1_GRP.Rows
                db.setVal("@MNGITEM_CD", txt004LMS020F010.Text)
                db.setVal("@DIV1_GRP_CD", workdr6("DIV1_GRP_CD").ToString)
                db.setVal("@DIV1_GRP_NM", workdr6("DIV1_GRP_NM").ToString)
                db.setVal("@DIV1_GRP_RNM", workdr6("DIV1_GRP_RNM").ToString)
                db.setVal("@DSPORDER", workdr6("DSPORDER").ToString)
                db.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId())
                db.setVal("@LASTUPD_DT", Date.Now)
                intcnt = db.execNonQuery(False)
            Next

            ' 区分２グループマスタ
            db.setSQL("DELETE FROM LTM_DIV2_GRP WHERE MNGITEM_CD=@MNGITEM_CD", False)
            ' The division 2 groups are cleared and refilled on every copy, like the division 1
            ' groups.
            db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@MNGITEM_CD", txt004LMS020F010.Text)
            intcnt = db.execNonQuery(False)

            db.setSQL("INSERT INTO LTM_DIV2_GRP (" _
                    & "  MNGITEM_CD" _
                    & ", DIV2_GRP_CD" _
                    & ", DIV2_GRP_NM" _
                    & ", DIV2_GRP_RNM" _
                    & ", DSPORDER" _
                    & ", LASTUPDUSER_CD" _
                    & ", LASTUPD_DT" _
                    & ") VALUES (" _
                    & " @MNGITEM_CD" _
                    & ",@DIV2_GRP_CD" _
                    & ",@DIV2_GRP_NM" _
                    & ",@DIV2_GRP_RNM" _
                    & ",@DSPORDER" _
                    & ",@LASTUPDUSER_CD" _
                    & ",@LASTUPD_DT" _
                    & ")", False)
            db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@DIV2_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@DIV2_GRP_NM", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@DIV2_GRP_RNM", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@DSPORDER", clsDB.Enum_dbType.dbInt)
            db.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

            For Each workdr7 In dtLTM_DIV2_GRP.Rows
                db.setVal("@MNGITEM_CD", txt004LMS020F010.Text)
                db.setVal("@DIV2_GRP_CD", workdr7("DIV2_GRP_CD").ToString)
                db.setVal("@DIV2_GRP_NM", workdr7("DIV2_GRP_NM").ToString)
                db.setVal("@DIV2_GRP_RNM", workdr7("DIV2_GRP_RNM").ToString)
                db.setVal("@DSPORDER", workdr7("DSPORDER").ToString)
                db.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId())
                db.setVal("@LASTUPD_DT", Date.Now)
                intcnt = db.execNonQuery(False)
            Next

            ' 貸出目的初期選択保管場所マスタ
            db.setSQL("DELETE FROM LTM_LENDAIM_KEEPLCT WHERE MNGITEM_CD=@MNGITEM_CD", False)
            ' The last table is cleared for the target item before its rows are inserted, like all
            ' the tables before it.
            db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@MNGITEM_CD", txt004LMS020F010.Text)
            intcnt = db.execNonQuery(False)

            db.setSQL("INSERT INTO LTM_LENDAIM_KEEPLCT (" _
                    & "  MNGITEM_CD" _
                    & ", LENDAIM_CD" _
                    & ", KEEPLCT_CD" _
                    & ", LASTUPDUSER_CD" _
                    & ", LASTUPD_DT" _
                    & ") VALUES (" _
                    & " @MNGITEM_CD" _
                    & ",@LENDAIM_CD" _
                    & ",@KEEPLCT_CD" _
                    & ",@LASTUPDUSER_CD" _
                    & ",@LASTUPD_DT" _
                    & ")", False)
            db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@LENDAIM_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@KEEPLCT_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

            ' KEEPLCT_CD is copied unchanged, so it names the same keep place codes that were
            ' copied into LTM_MNGITEMKEEPLCT above.
            For Each workdr8 In dtLTM_LENDAIM_KEEPLCT.Rows
                db.setVal("@MNGITEM_CD", txt004LMS020F010.Text)
                db.setVal("@LENDAIM_CD", workdr8("LENDAIM_CD").ToString)
                db.setVal("@KEEPLCT_CD", workdr8("KEEPLCT_CD").ToString)
                db.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId())
                db.setVal("@LASTUPD_DT", Date.Now)
                ' Because each table is written only after the previous one, a failure here leaves
                ' all the earlier tables already rewritten through db.
                intcnt = db.execNonQuery(False)
            Next

        Catch ueex As Exception
            ' Errors reach the caller unchanged. The Finally block still disposes every table that
            ' was read, and skips those still Nothing when a read failed partway.
            Throw
        Finally
            If dtLTM_MNGITEMMNGSTATUS IsNot Nothing Then dtLTM_MNGITEMMNGSTATUS.Dispose()
            If dtLTM_MNGITEMKEEPLCT IsNot Nothing Then dtLTM_MNGITEMKEEPLCT.Dispose()
            If dtLTM_LENDCMB IsNot Nothing Then dtLTM_LENDCMB.Dispose()
            If dtLTM_DIV1 IsNot Nothing Then dtLTM_DIV1.Dispose()
            If dtLTM_DIV2 IsNot Nothing Then dtLTM_DIV2.Dispose()
            If dtLTM_DIV1_GRP IsNot Nothing Then dtLTM_DIV1_GRP.Dispose()
            If dtLTM_DIV2_GRP IsNot Nothing Then dtLTM_DIV2_GRP.Dispose()
            If dtLTM_LENDAIM_KEEPLCT IsNot Nothing Then dtLTM_LENDAIM_KEEPLCT.Dispose()

            ' The variables are cleared after disposal, so none of them still refers to a disposed
            ' table.
            dtLTM_MNGITEMMNGSTATUS = Nothing
            dtLTM_MNGITEMKEEPLCT = Nothing
            dtLTM_LENDCMB = Nothing
            dtLTM_DIV1 = Nothing
            dtLTM_DIV2 = Nothing
            dtLTM_DIV1_GRP = Nothing
            dtLTM_DIV2_GRP = Nothing
            dtLTM_LENDAIM_KEEPLCT = Nothing
        End Try

    End Sub

    Private Function getLTM(ByVal db As TELREMEX.clsDB, ByVal Sql As String) As DataTable
        log(clsSysMst.logLevel.ERR, "getLTM", "関連マスタからのデータ取得")

        ' A new table is made on each call, so each master's rows stay in their own table.
        Dim dt As New DataTable
        Try
            db.setSQLDa(Sql, False)
            db.setParamDa("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
            ' The value comes from cmb119 on every call, never from txt004, so reads always target
            ' the source item.
            db.setValDa("@MNGITEM_CD", cmb119LMS020F010.Text)
            ' On failure the exception is rethrown unchanged and no table is returned.
            db.execQueryDa(dt)

        Catch ex As Exception
            Throw
        End Try
        Return dt
    End Function

    '----------------------------------------------------------------------------------------
    '処理名称：患者番号の詳細データ（位置、桁数）NULL対応
    '機能概要：NULLの場合はデフォルト0を返却する
    '備考    ：Form起動時に呼び出して下さい
    '----------------------------------------------------------------------------------------
    '引数　　：pValue　変換対象値
    '戻り値　：変換後の値をint型で返却
    '----------------------------------------------------------------------------------------
    Private Function chkPatientNo_NULL(ByVal pValue As String) As Integer

        ' Turns a patient number position or digit count text into an Integer. "12" gives 12 and "
        ' 7 " gives 7, while Nothing, "", "1.5" or a value beyond Integer range such as
        ' "3000000000" gives 0.
        log(clsSysMst.logLevel.ERR, "chkPatientNo_NULL", "患者番号の詳細データ（位置、桁数）NULL対応 START")

        Try
            ' A failed TryParse also leaves rVal at 0. TryParse accepts a sign, so "-3" gives -3
            ' and "+4" gives 4, while "1,000" gives 0 because group separators are not allowed.
            Dim rVal As Integer = 0

            If Integer.TryParse(pValue, rVal) = False Then
                ' Integer.Parse("0") is 0, the same value that a failed TryParse leaves in rVal.
                Return Integer.Parse("0")
            Else
                Return rVal
            End If

        Catch ueex As Exception
            Throw
        End Try

    End Function

    '----------------------------------------------------------------------------------------
    '処理名称：物番号詳細ボタン使用可・不可設定
    '機能概要：画面上で入力・変更された病歴入力タイトル・病歴入力タイトル略名をもとに使用可・不可を判定する
    '備考    ：フォーカスイベント等で発生させて下さい
    '----------------------------------------------------------------------------------------
    Private Sub setDetailBtnEnabled()
        log(clsSysMst.logLevel.ERR, "setDetailBtnEnabled", "物番号詳細ボタン使用可・不可設定 START")

        Try
            '病歴入力タイトルと略名のいずれかが変化している場合
            If (txt107LMS020F010.Text = ByoRekiTitle_tmp AndAlso txt109LMS020F010.Text = ByoRekiTitleRnm_tmp) = False Then

                Dim rChk As Boolean = True

                'タイトルと略名が両方入力されていればボタンを有効、
                'どちらかが未入力であればボタンを無効とする
                If rChk = (Not (txt107LMS020F010.Text = String.Empty OrElse txt109LMS020F010.Text = String.Empty)) Then
                    ' Enabled is written only when its value would change.
                    If btn124LMS020F010.Enabled = False Then
                        btn124LMS020F010.Enabled = True
                    End If
                Else
                    If btn124LMS020F010.Enabled Then
                        btn124LMS020F010.Enabled = False
                    End If
                End If

                '退避変数を再登録
                ByoRekiTitle_tmp = txt107LMS020F010.Text
                ' Saving the current texts makes the next call do nothing until either text
                ' changes again.
                ByoRekiTitleRnm_tmp = txt109LMS020F010.Text

            End If
        Catch ueex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Runs the base handler first, then saves through UpdProc. It always returns True and lets any
    ''' exception reach the caller.
    ''' </summary>
    Public Overrides Function F7KeyProc() As Boolean

        log(clsSysMst.logLevel.NRM, "F7KeyProc", "Ｆ７キー押下 Start")
        Try

            ' The base result is discarded, and only the value returned at the end reaches the
            ' caller.
            MyBase.F7KeyProc()      'テストメッセージ用

            '登録処理を行う
            UpdProc()

        Catch ueex As Exception
            Throw
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Runs the base handler first, then deletes through DelProc. It always returns True and lets
    ''' any exception reach the caller.
    ''' </summary>
    Public Overrides Function F5KeyProc() As Boolean

        log(clsSysMst.logLevel.NRM, "F5KeyProc", "Ｆ５キー押下 Start")
        Try

            MyBase.F5KeyProc()      'テストメッセージ用

            '削除処理を行う
            DelProc()

        Catch ueex As Exception
            Throw
        End Try

        Return True

    End Function

    Public Overrides Function EnterProc() As Boolean

        log(clsSysMst.logLevel.NRM, "EnterProc", "ＥＮＴＥＲキーによるグリッド入力部反映 Start")
        Try

            ' The grid is matched by control name. Enter on the grid with a current cell whose row
            ' and column are both 0 or more loads that row through SelLTM_MNGITEM and returns
            ' True. Every other case falls back to the base Enter handling.
            If Me.ActiveControl.Name = dgv101LMS020F010.Name Then   'グリッドがアクティブコントロールだった場合（行選択状態だった場合）
                If dgv101LMS020F010.CurrentCell Is Nothing OrElse dgv101LMS020F010.CurrentCell.ColumnIndex < 0 Then
                    'セル選択なしの場合
                    Return MyBase.EnterProc()
                ElseIf dgv101LMS020F010.CurrentCell.RowIndex < 0 Then
                    '行選択なし
                    Return MyBase.EnterProc()
                End If

                'セルが選択されている場合は該当行検索処理
                SelLTM_MNGITEM()

                Return True
            Else
                Return MyBase.EnterProc()
            End If

        Catch ueex As Exception
            Throw
        End Try

    End Function

    '----------------------------------------------------------------------------------------
    '処理名称：子画面処理後の処理
    '機能概要：子画面から子画面処理終了後に行う処理をここに記述（各コントロールへの選択値設定など）
    '戻り値　：オーバーライドした場合のみ戻り値が返却されます
    '----------------------------------------------------------------------------------------
    '引数　　：ret　子画面復帰区分
    '          de   子画面から渡されたデータ(キー値、データ)
    '----------------------------------------------------------------------------------------
    Public Overrides Sub rcvData(ByVal ret As frmBase.Enum_FormReturn, ByVal de As System.Collections.DictionaryEntry)

        ' de.Key holds the returning child screen's type name and selects the branch, and keys
        ' from other screens are ignored. Unlike the key handlers, errors here go to ErrorProc
        ' instead of propagating, and the cursor is reset to default either way.
        Dim SelectForm As String

        log(clsSysMst.logLevel.DBG, "rcvData", "子画面処理後の処理")

        Try
            ' LMS000F020 sets its name to its runtime type name and returns that name as the key.
            ' A screen derived from it therefore arrives here under its own type name, which is
            ' what GetType(...).Name below compares against.
            SelectForm = de.Key.ToString

            '物品管理グループ選択画面
            If SelectForm = GetType(LMS020F020).Name Then

                ' The previous group table is disposed before the list is fetched again through
                ' m_cliLTM_MNGITEM_GRP, so the combo shows the groups as currently stored.
                If m_dtMngItemGrp IsNot Nothing Then
                    m_dtMngItemGrp.Dispose()
                End If

                ' The display and value members are set before DataSource is assigned, so the new
                ' table binds with them at once.
                cmb122LMS020F010.DisplayMember = "MNGITEM_GRP_CD"
                cmb122LMS020F010.DisplayMemberEx = "MNGITEM_GRP_NM"
                cmb122LMS020F010.ValueMember = "MNGITEM_GRP_CD"

                ' If getAllMngItemGrp throws, the field is left as Nothing rather than pointing at
                ' the table disposed above.
                m_dtMngItemGrp = Nothing
                m_dtMngItemGrp = m_cliLTM_MNGITEM_GRP.getAllMngItemGrp()
                cmb122LMS020F010.DataSource = m_dtMngItemGrp
                cmb122LMS020F010.setDropDownWidth()

                ' Reselects the group held in MngItemGrp_tmp after the reload and puts focus back
                ' on the group combo.
                cliCom.setComboValue(cmb122LMS020F010, chkNULL(MngItemGrp_tmp))
                cmb122LMS020F010.Focus()

            ElseIf SelectForm = GetType(LMS020F030).Name Then
                '---------------------------------------------------------------------------------------------------
                '001:物品管理マスタ退避
                datLtm_Mngitem = CType(de.Value, BRIVIVEL.datLTM_MNGITEM_OneRec)

                '002:患者No採番フラグ
                rPatinetNoSetFlg = datLtm_Mngitem.PATIENT_NO_SET_FLG

                '003:患者番号位置
                rPatinetNoStaPos = datLtm_Mngitem.PATIENT_NO_STA_POS

                '004:患者番号桁数
                rPatinetNoDigits = datLtm_Mngitem.PATIENT_NO_DIGITS

                '005:重複チェックフラグ
                rDupliCationChkFlg = datLtm_Mngitem.DUPLICATION_CHK_FLG
                '---------------------------------------------------------------------------------------------------
            End If

        Catch ueex As Exception
            ErrorProc(ueex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

End Class
