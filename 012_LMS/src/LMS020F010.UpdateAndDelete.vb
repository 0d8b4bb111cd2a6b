' Part of the managed-item master form. It covers three jobs: checking that a title field
' registered once is not blanked, writing the master row for the code in txt004LMS020F010, and
' deleting that code with every row keyed by it. For saving, the caller passes an open clsDB.
' UpdLTM_MNGITEM locks and counts the existing row, picks INSERT or UPDATE, then binds one shared
' set of parameters from the form controls. For deleting, DelProc asks for confirmation twice and
' calls DelLTM_MNGITEM, which runs its own transaction. DelProc then reloads the grid, reselects a
' row and clears the inputs.
Imports TELREMEX

Partial Public Class LMS020F010
    Inherits LMS000F010

    ''****************************************
    ''* 機能   : 入力チェック（更新時）
    ''****************************************
    Private Sub ChkTitleUpd(ByVal txtTitle As Windows.Forms.TextBox, _
                         ByVal txtTitleTmp As String, _
                         ByVal groupTitle As Windows.Forms.GroupBox)

        log(clsSysMst.logLevel.DBG, "ChkTitle", "入力チェック（更新時） Start")


        Try


            ' Raises E0003 only when the textbox is empty and the second argument is not. For
            ' example, text "" with tmp "A" adds an error, text "" with tmp "" adds none, and text
            ' "B" with tmp "A" adds none. The error is queued through addErrList under the textbox
            ' name and the group caption, so the caller decides when the collected errors are
            ' shown.
            If String.IsNullOrEmpty(txtTitle.Text) = True AndAlso String.IsNullOrEmpty(txtTitleTmp) = False Then
                ''必須チェック
                addErrList("E0003", _
                           txtTitle.Name, _
                           groupTitle.Text, _
                           New String() {groupTitle.Text & "について一度登録を行った", _
                                         "未入力の設定は", _
                                         Nothing})

            End If


        Catch ex As Exception
            ' Throw without an argument rethrows the same exception with its stack trace, so the
            ' caller sees the failure unchanged.
            Throw


        End Try

    End Sub


    '********************************************************************************
    '* [機能]管理物マスタ更新
    Private Sub UpdLTM_MNGITEM(ByVal db As TELREMEX.clsDB)

        log(clsSysMst.logLevel.DBG, "UpdXLTM_MNGITEM", "管理物マスタ更新 Start")


        ' Receives the rows read by execQuery as datLMS020F010_Rec objects. Only the row count
        ' returned by execQuery is used below, not the contents.
        Dim al As New ArrayList

        '2013/2/12 メモリーカラー用に Start
        Dim r As Integer = Me.lbl094LMS020F010.BackColor.R
        Dim g As Integer = Me.lbl094LMS020F010.BackColor.G
        Dim b As Integer = Me.lbl094LMS020F010.BackColor.B
        ' Declared as a String holding Nothing. It is bound to the four MNGITEMCHKnTITLE_RNM
        ' parameters further down, each with True as the third argument.
        Dim nullInt As String = Nothing
        '2013/2/12 メモリーカラー用に End

        Try
            ''--------------------管理物マスタ存在チェック----------------------------------------------------------

            db.setSQL("SELECT MNGITEM_CD,MNGITEM_NM,MNGITEM_RNM,MNGITEM_GRP_CD, " & _
                      "DIV1TITLE,DIV1TITLE_RNM,DIV1TEXT_FLG, " & _
                      "DIV2TITLE,DIV2TITLE_RNM,DIV2TEXT_FLG, " & _
                      "DATE1TITLE,DATE1TITLE_RNM,DATE1NEED_FLG, " & _
                      "DATE2TITLE,DATE2TITLE_RNM,DATE2NEED_FLG, " & _
                      "BYOREKINONEED_FLG, " & _
                      "MNGITEMCMB1TITLE,MNGITEMCMB1TITLE_RNM, " & _
                      "MNGITEMCMB2TITLE,MNGITEMCMB2TITLE_RNM, " & _
                      "MNGITEMTEXT1TITLE,MNGITEMTEXT1TITLE_RNM, " & _
                      "MNGITEMTEXT2TITLE,MNGITEMTEXT2TITLE_RNM, " & _
                      "MNGITEMCHK1TITLE,MNGITEMCHK1TITLE_RNM,MNGITEMCHK1TITLE1, " & _
                      "MNGITEMCHK2TITLE,MNGITEMCHK2TITLE_RNM,MNGITEMCHK2TITLE1, " & _
                      "MNGITEMCHK3TITLE,MNGITEMCHK3TITLE_RNM,MNGITEMCHK3TITLE1, " & _
                      "MNGITEMCHK4TITLE,MNGITEMCHK4TITLE_RNM,MNGITEMCHK4TITLE1, " & _
                      "COLOR_CD_R,COLOR_CD_G,COLOR_CD_B, " & _
                      "DSPORDER,FIXED_CD1, " & _
                      "BYOREKITITLE,BYOREKITITLE_RNM,DOCTORDSP_FLG," & _
                      "MNGITEMTEXT3TITLE,MNGITEMTEXT3TITLE_RNM, " & _
                      "PATIENT_NO_SET_FLG,PATIENT_NO_STA_POS,PATIENT_NO_DIGITS,DUPLICATION_CHK_FLG " & _
                      " FROM LTM_MNGITEM WITH(UPDLOCK,ROWLOCK,NOWAIT) " & _
                      " WHERE MNGITEM_CD=@MNGITEM_CD")
            db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@MNGITEM_CD", txt004LMS020F010.Text)

            ' The return value is used as the number of rows found for the code, and it chooses
            ' the statement. 0 gives INSERT, 1 gives UPDATE, and any other value leaves the
            ' method. The SQL Server hints take an update lock on the row, and NOWAIT makes a lock
            ' held by another session fail at once instead of waiting. That error reaches the
            ' Catch and is rethrown. The lock lasts only as long as the transaction the caller
            ' holds on db.
            Select Case db.execQuery(GetType(datLMS020F010_Rec), al)


                ' No row for this code, so a new master row is inserted with the code from
                ' txt004LMS020F010.
                Case 0 '' 存在しない場合

                    ' The column list and the VALUES list must stay in the same order and length.
                    ' A column added to one list and not the other breaks the insert. Any new
                    ' column also needs a matching setParam and setVal below.
                    db.setSQL("INSERT INTO LTM_MNGITEM ( " & _
                              " MNGITEM_CD, MNGITEM_NM, MNGITEM_RNM, MNGITEM_GRP_CD, " & _
                              " DIV1TITLE, DIV1TITLE_RNM, DIV1TEXT_FLG, " & _
                              " DIV2TITLE, DIV2TITLE_RNM, DIV2TEXT_FLG, " & _
                              " DATE1TITLE, DATE1TITLE_RNM, DATE1NEED_FLG, " & _
                              " DATE2TITLE, DATE2TITLE_RNM, DATE2NEED_FLG, " & _
                              " BYOREKINONEED_FLG, " & _
                              " MNGITEMCMB1TITLE, MNGITEMCMB1TITLE_RNM, " & _
                              " MNGITEMCMB2TITLE, MNGITEMCMB2TITLE_RNM, " & _
                              " MNGITEMTEXT1TITLE,  MNGITEMTEXT1TITLE_RNM,  " & _
                              " MNGITEMTEXT2TITLE,  MNGITEMTEXT2TITLE_RNM,  " & _
                              " MNGITEMCHK1TITLE,  MNGITEMCHK1TITLE_RNM, MNGITEMCHK1TITLE1,  " & _
                              " MNGITEMCHK2TITLE,  MNGITEMCHK2TITLE_RNM, MNGITEMCHK2TITLE1,  " & _
                              " MNGITEMCHK3TITLE,  MNGITEMCHK3TITLE_RNM, MNGITEMCHK3TITLE1,  " & _
                              " MNGITEMCHK4TITLE,  MNGITEMCHK4TITLE_RNM, MNGITEMCHK4TITLE1,  " & _
                              " COLOR_CD_R, COLOR_CD_G, COLOR_CD_B, " & _
                              " DSPORDER, FIXED_CD1, " & _
                              " BYOREKITITLE, BYOREKITITLE_RNM, DOCTORDSP_FLG, " & _
                              " MNGITEMTEXT3TITLE,MNGITEMTEXT3TITLE_RNM, " & _
                              " PATIENT_NO_SET_FLG, PATIENT_NO_STA_POS, PATIENT_NO_DIGITS, " & _
                              " DUPLICATION_CHK_FLG, " & _
                              " LASTUPDUSER_CD, LASTUPD_DT " & _
                              ") VALUES ( " & _
                              " @MNGITEM_CD,@MNGITEM_NM,@MNGITEM_RNM,@MNGITEM_GRP_CD, " & _
                              " @DIV1TITLE,@DIV1TITLE_RNM,@DIV1TEXT_FLG, " & _
                              " @DIV2TITLE,@DIV2TITLE_RNM,@DIV2TEXT_FLG, " & _
                              " @DATE1TITLE,@DATE1TITLE_RNM,@DATE1NEED_FLG, " & _
                              " @DATE2TITLE,@DATE2TITLE_RNM,@DATE2NEED_FLG, " & _
                              " @BYOREKINONEED_FLG, " & _
                              " @MNGITEMCMB1TITLE,@MNGITEMCMB1TITLE_RNM, " & _
                              " @MNGITEMCMB2TITLE,@MNGITEMCMB2TITLE_RNM, " & _
                              " @MNGITEMTEXT1TITLE, @MNGITEMTEXT1TITLE_RNM, " & _
                              " @MNGITEMTEXT2TITLE, @MNGITEMTEXT2TITLE_RNM, " & _
                              " @MNGITEMCHK1TITLE, @MNGITEMCHK1TITLE_RNM, @MNGITEMCHK1TITLE1, " & _
                              " @MNGITEMCHK2TITLE, @MNGITEMCHK2TITLE_RNM, @MNGITEMCHK2TITLE1, " & _
                              " @MNGITEMCHK3TITLE, @MNGITEMCHK3TITLE_RNM, @MNGITEMCHK3TITLE1, " & _
                              " @MNGITEMCHK4TITLE, @MNGITEMCHK4TITLE_RNM, @MNGITEMCHK4TITLE1, " & _
                              " @COLOR_CD_R,@COLOR_CD_G,@COLOR_CD_B, " & _
                              " @DSPORDER,@FIXED_CD1, " & _
                              " @BYOREKITITLE,@BYOREKITITLE_RNM,@DOCTORDSP_FLG, " & _
                              " @MNGITEMTEXT3TITLE,@MNGITEMTEXT3TITLE_RNM, " & _
                              " @PATIENT_NO_SET_FLG,@PATIENT_NO_STA_POS,@PATIENT_NO_DIGITS, " & _
                              " @DUPLICATION_CHK_FLG, " & _
                              " @LASTUPDUSER_CD,@LASTUPD_DT" & _
                              ")")

                ' Exactly one row exists, so every column except the key is overwritten.
                Case 1 '存在する場合

                    ' MNGITEM_CD appears only in the WHERE clause, so this path can never change
                    ' an item's code. Renaming a code goes through the INSERT branch as a new row.
                    db.setSQL("UPDATE LTM_MNGITEM SET" & _
                              " MNGITEM_NM=@MNGITEM_NM," & _
                              "MNGITEM_RNM =@MNGITEM_RNM," & _
                              "MNGITEM_GRP_CD =@MNGITEM_GRP_CD," & _
                              "DIV1TITLE=@DIV1TITLE," & _
                              "DIV1TITLE_RNM=@DIV1TITLE_RNM," & _
                              "DIV1TEXT_FLG=@DIV1TEXT_FLG," & _
                              "DIV2TITLE=@DIV2TITLE," & _
                              "DIV2TITLE_RNM=@DIV2TITLE_RNM," & _
                              "DIV2TEXT_FLG=@DIV2TEXT_FLG," & _
                              "DATE1TITLE=@DATE1TITLE," & _
                              "DATE1TITLE_RNM=@DATE1TITLE_RNM," & _
                              "DATE1NEED_FLG=@DATE1NEED_FLG," & _
                              "DATE2TITLE=@DATE2TITLE," & _
                              "DATE2TITLE_RNM=@DATE2TITLE_RNM," & _
                              "DATE2NEED_FLG=@DATE2NEED_FLG," & _
                              "BYOREKINONEED_FLG=@BYOREKINONEED_FLG," & _
                              "MNGITEMCMB1TITLE=@MNGITEMCMB1TITLE," & _
                              "MNGITEMCMB1TITLE_RNM=@MNGITEMCMB1TITLE_RNM," & _
                              "MNGITEMCMB2TITLE=@MNGITEMCMB2TITLE," & _
                              "MNGITEMCMB2TITLE_RNM=@MNGITEMCMB2TITLE_RNM," & _
                              "MNGITEMTEXT1TITLE=@MNGITEMTEXT1TITLE," & _
                              "MNGITEMTEXT1TITLE_RNM=@MNGITEMTEXT1TITLE_RNM," & _
                              "MNGITEMTEXT2TITLE=@MNGITEMTEXT2TITLE," & _
                              "MNGITEMTEXT2TITLE_RNM=@MNGITEMTEXT2TITLE_RNM," & _
                              "MNGITEMCHK1TITLE=@MNGITEMCHK1TITLE," & _
                              "MNGITEMCHK1TITLE_RNM=@MNGITEMCHK1TITLE_RNM," & _
                              "MNGITEMCHK1TITLE1=@MNGITEMCHK1TITLE1," & _
                              "MNGITEMCHK2TITLE=@MNGITEMCHK2TITLE," & _
                              "MNGITEMCHK2TITLE_RNM=@MNGITEMCHK2TITLE_RNM," & _
                              "MNGITEMCHK2TITLE1=@MNGITEMCHK2TITLE1," & _
                              "MNGITEMCHK3TITLE=@MNGITEMCHK3TITLE," & _
                              "MNGITEMCHK3TITLE_RNM=@MNGITEMCHK3TITLE_RNM," & _
                              "MNGITEMCHK3TITLE1=@MNGITEMCHK3TITLE1," & _
                              "MNGITEMCHK4TITLE=@MNGITEMCHK4TITLE," & _
                              "MNGITEMCHK4TITLE_RNM=@MNGITEMCHK4TITLE_RNM," & _
                              "MNGITEMCHK4TITLE1=@MNGITEMCHK4TITLE1," & _
                              "COLOR_CD_R=@COLOR_CD_R," & _
                              "COLOR_CD_G=@COLOR_CD_G," & _
                              "COLOR_CD_B=@COLOR_CD_B," & _
                              "DSPORDER=@DSPORDER," & _
                              "FIXED_CD1=@FIXED_CD1," & _
                              "BYOREKITITLE=@BYOREKITITLE," & _
                              "BYOREKITITLE_RNM=@BYOREKITITLE_RNM," & _
                              "DOCTORDSP_FLG=@DOCTORDSP_FLG," & _
                              "MNGITEMTEXT3TITLE=@MNGITEMTEXT3TITLE," & _
                              "MNGITEMTEXT3TITLE_RNM=@MNGITEMTEXT3TITLE_RNM," & _
                              "PATIENT_NO_SET_FLG=@PATIENT_NO_SET_FLG," & _
                              "PATIENT_NO_STA_POS=@PATIENT_NO_STA_POS," & _
                              "PATIENT_NO_DIGITS=@PATIENT_NO_DIGITS," & _
                              "DUPLICATION_CHK_FLG=@DUPLICATION_CHK_FLG," & _
                              "LASTUPDUSER_CD=@LASTUPDUSER_CD," & _
                              "LASTUPD_DT=@LASTUPD_DT" & _
                              " WHERE MNGITEM_CD=@MNGITEM_CD")

                ' Leaves without writing and without raising an error. The caller cannot tell this
                ' case apart from a successful save.
                Case Else

                    Exit Sub

            End Select


            ' Parameters are declared once after the Select, so the same names serve whichever
            ' statement was chosen. Every name declared here is used by both the INSERT and the
            ' UPDATE. DOCTORDSP_FLG, PATIENT_NO_SET_FLG and DUPLICATION_CHK_FLG are declared as
            ' NVarChar, while the other flags are Numeric. Keep each type in step with its column
            ' when adding fields.
            db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@MNGITEM_NM", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@MNGITEM_RNM", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@MNGITEM_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@DIV1TITLE", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@DIV1TITLE_RNM", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@DIV1TEXT_FLG", clsDB.Enum_dbType.dbNumeric)
            db.setParam("@DIV2TITLE", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@DIV2TITLE_RNM", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@DIV2TEXT_FLG", clsDB.Enum_dbType.dbNumeric)
            db.setParam("@DATE1TITLE", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@DATE1TITLE_RNM", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@DATE1NEED_FLG", clsDB.Enum_dbType.dbNumeric)
            db.setParam("@DATE2TITLE", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@DATE2TITLE_RNM", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@DATE2NEED_FLG", clsDB.Enum_dbType.dbNumeric)
            db.setParam("@BYOREKINONEED_FLG", clsDB.Enum_dbType.dbNumeric)
            db.setParam("@MNGITEMCMB1TITLE", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@MNGITEMCMB1TITLE_RNM", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@MNGITEMCMB2TITLE", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@MNGITEMCMB2TITLE_RNM", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@MNGITEMTEXT1TITLE", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@MNGITEMTEXT1TITLE_RNM", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@MNGITEMTEXT2TITLE", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@MNGITEMTEXT2TITLE_RNM", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@MNGITEMCHK1TITLE", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@MNGITEMCHK1TITLE_RNM", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@MNGITEMCHK1TITLE1", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@MNGITEMCHK2TITLE", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@MNGITEMCHK2TITLE_RNM", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@MNGITEMCHK2TITLE1", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@MNGITEMCHK3TITLE", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@MNGITEMCHK3TITLE_RNM", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@MNGITEMCHK3TITLE1", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@MNGITEMCHK4TITLE", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@MNGITEMCHK4TITLE_RNM", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@MNGITEMCHK4TITLE1", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@COLOR_CD_R", clsDB.Enum_dbType.dbNumeric)
            db.setParam("@COLOR_CD_G", clsDB.Enum_dbType.dbNumeric)
            db.setParam("@COLOR_CD_B", clsDB.Enum_dbType.dbNumeric)
            db.setParam("@DSPORDER", clsDB.Enum_dbType.dbNumeric)
            db.setParam("@FIXED_CD1", clsDB.Enum_dbType.dbNumeric)
            db.setParam("@BYOREKITITLE", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@BYOREKITITLE_RNM", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@DOCTORDSP_FLG", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@MNGITEMTEXT3TITLE", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@MNGITEMTEXT3TITLE_RNM", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@PATIENT_NO_SET_FLG", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@PATIENT_NO_STA_POS", clsDB.Enum_dbType.dbNumeric)
            db.setParam("@PATIENT_NO_DIGITS", clsDB.Enum_dbType.dbNumeric)
            db.setParam("@DUPLICATION_CHK_FLG", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
            ' Most values are the raw Text of the controls, with no trimming or conversion here.
            ' The text of the cmb102 and cmb104 combos goes as-is into the numeric parameters
            ' DIV1TEXT_FLG and DIV2TEXT_FLG.
            db.setVal("@MNGITEM_CD", txt004LMS020F010.Text)
            db.setVal("@MNGITEM_NM", txt006LMS020F010.Text)
            db.setVal("@MNGITEM_RNM", txt008LMS020F010.Text)
            db.setVal("@MNGITEM_GRP_CD", cmb122LMS020F010.Text)
            db.setVal("@DIV1TITLE", txt011LMS020F010.Text)
            db.setVal("@DIV1TITLE_RNM", txt013LMS020F010.Text)
            db.setVal("@DIV1TEXT_FLG", cmb102LMS020F010.Text)
            db.setVal("@DIV2TITLE", txt020LMS020F010.Text)
            db.setVal("@DIV2TITLE_RNM", txt022LMS020F010.Text)
            db.setVal("@DIV2TEXT_FLG", cmb104LMS020F010.Text)
            db.setVal("@DATE1TITLE", txt033LMS020F010.Text)
            db.setVal("@DATE1TITLE_RNM", txt035LMS020F010.Text)
            ' In VB, CInt(True) is -1 and CInt(False) is 0, so a checked box stores -1, not 1.
            ' Code that reads these flags back must treat -1 as set. The third argument is False
            ' for both states.
            If chk037LMS020F010.Checked = True Then
                db.setVal("@DATE1NEED_FLG", CInt(True), False)
            Else
                db.setVal("@DATE1NEED_FLG", CInt(False), False)
            End If
            db.setVal("@DATE2TITLE", txt057LMS020F010.Text)
            db.setVal("@DATE2TITLE_RNM", txt059LMS020F010.Text)
            If chk061LMS020F010.Checked = True Then
                db.setVal("@DATE2NEED_FLG", CInt(True), False)
            Else
                db.setVal("@DATE2NEED_FLG", CInt(False), False)
            End If
            ' Same -1 or 0 mapping as the date flags, taken from chk110LMS020F010.
            If chk110LMS020F010.Checked = True Then
                db.setVal("@BYOREKINONEED_FLG", CInt(True), False)
            Else
                db.setVal("@BYOREKINONEED_FLG", CInt(False), False)
            End If
            db.setVal("@MNGITEMCMB1TITLE", txt040LMS020F010.Text)
            db.setVal("@MNGITEMCMB1TITLE_RNM", txt042LMS020F010.Text)
            db.setVal("@MNGITEMCMB2TITLE", txt052LMS020F010.Text)
            db.setVal("@MNGITEMCMB2TITLE_RNM", txt054LMS020F010.Text)
            db.setVal("@MNGITEMTEXT1TITLE", txt064LMS020F010.Text)
            db.setVal("@MNGITEMTEXT1TITLE_RNM", txt066LMS020F010.Text)
            db.setVal("@MNGITEMTEXT2TITLE", txt076LMS020F010.Text)
            db.setVal("@MNGITEMTEXT2TITLE_RNM", txt078LMS020F010.Text)
            db.setVal("@MNGITEMCHK1TITLE", txt045LMS020F010.Text)
            '2013/2/12　メモリーカラー用に Start 【BUG】
            db.setVal("@MNGITEMCHK1TITLE_RNM", nullInt, True)
            '2013/2/12　メモリーカラー用に End
            db.setVal("@MNGITEMCHK1TITLE1", txt049LMS020F010.Text)
            db.setVal("@MNGITEMCHK2TITLE", txt069LMS020F010.Text)
            '2013/2/12　メモリーカラー用に Start 【BUG】
            db.setVal("@MNGITEMCHK2TITLE_RNM", nullInt, True)
            '2013/2/12　メモリーカラー用に End
            db.setVal("@MNGITEMCHK2TITLE1", txt073LMS020F010.Text)
            db.setVal("@MNGITEMCHK3TITLE", txt081LMS020F010.Text)
            '2013/2/12　メモリーカラー用に Start 【BUG】
            db.setVal("@MNGITEMCHK3TITLE_RNM", nullInt, True)
            '2013/2/12　メモリーカラー用に End
            db.setVal("@MNGITEMCHK3TITLE1", txt085LMS020F010.Text)
            db.setVal("@MNGITEMCHK4TITLE", txt088LMS020F010.Text)
            '2013/2/12　メモリーカラー用に Start 【BUG】
            db.setVal("@MNGITEMCHK4TITLE_RNM", nullInt, True)
            '2013/2/12　メモリーカラー用に End
            db.setVal("@MNGITEMCHK4TITLE1", txt092LMS020F010.Text)
            '2013/2/12　メモリーカラー用に Start
            db.setVal("@COLOR_CD_R", r, False)
            db.setVal("@COLOR_CD_G", g, False)
            db.setVal("@COLOR_CD_B", b, False)
            '2013/2/12　メモリーカラー用に End
            db.setVal("@DSPORDER", CInt(Me.num096LMS020F010.DblValue), String.IsNullOrEmpty(Me.num096LMS020F010.Text))
            db.setVal("@FIXED_CD1", cmb099LMS020F010.Text)
            db.setVal("@BYOREKITITLE", txt107LMS020F010.Text)
            db.setVal("@BYOREKITITLE_RNM", txt109LMS020F010.Text)
            ' DOCTORDSP_FLG is declared NVarChar but receives the integer -1 or 0. Whatever reads
            ' it gets those values in text form.
            If chk112LMS020F010.Checked = True Then
                db.setVal("@DOCTORDSP_FLG", CInt(True), False)
            Else
                db.setVal("@DOCTORDSP_FLG", CInt(False), False)
            End If
            db.setVal("@MNGITEMTEXT3TITLE", txt115LMS020F010.Text)
            db.setVal("@MNGITEMTEXT3TITLE_RNM", txt117LMS020F010.Text)
            ' These four values come from members of the form rather than from controls on it.
            ' Whatever they hold when this method runs is what gets written. The two numeric ones
            ' pass False as the third argument.
            db.setVal("@PATIENT_NO_SET_FLG", rPatinetNoSetFlg)
            db.setVal("@PATIENT_NO_STA_POS", rPatinetNoStaPos, False)
            db.setVal("@PATIENT_NO_DIGITS", rPatinetNoDigits, False)
            db.setVal("@DUPLICATION_CHK_FLG", rDupliCationChkFlg)
            ' The audit columns record the login id from clsSysMst and the local machine clock at
            ' bind time, not the database server's time.
            db.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
            db.setVal("@LASTUPD_DT", Date.Now)

            ' A single affected row is the expected result. Both branches end the method in the
            ' same way, so the count does not change what the caller sees.
            Select Case db.execNonQuery()
                Case 1
                Case Else

                    Exit Sub

            End Select

        Catch ex As Exception
            Throw

        Finally
            ' Runs on success, on an early Exit Sub and on an exception alike, dropping the
            ' reference to the row list.
            al = Nothing

        End Try

    End Sub

    '****************************************
    '* 機能   : 削除ボタン押下処理
    '* 戻り値 : True  - 更新成功
    '*        : False - 更新失敗
    '****************************************
    Private Function DelProc() As Boolean

        ' Returns True only when the user confirms both prompts and the delete path finishes. On
        ' any other path the Function keeps VB's default return value of False.
        log(clsSysMst.logLevel.DBG, "DelProc", "管理物削除処理 Start")

        Try
            Dim nowCount As Integer

            ' chkDataCount gates the whole delete. When it is False, no prompt is shown and
            ' nothing is deleted.
            If chkDataCount() = True Then

                ' Both prompts default to Button2, so pressing Enter declines. A No at either
                ' prompt skips the delete and leaves the return value False.
                If Me.confMsg("Q0005", MessageBoxDefaultButton.Button2, New String() {"削除", Nothing}) = MsgBoxResult.Yes Then

                    If Me.confMsg("Q0001", MessageBoxDefaultButton.Button2, New String() {"関連する情報も併せて削除します。本当に", Nothing}) = MsgBoxResult.Yes Then

                        ''Gridの件数取得
                        nowCount = getGridCount()

                        ''管理物マスタ削除
                        DelLTM_MNGITEM()

                        ''Grid再読込
                        dgv101LMS020F010.DataSource = getAllMngItem()

                        ' nowCount is the grid row count taken before the delete. It positions the
                        ' selection in the reloaded grid, which may now hold one row fewer.
                        selGridRecord(nowCount, 1)

                        ''データ取り消し
                        delInput()

                        ' Called after delInput so that the division-type controls end in their
                        ' state for value 0 once the inputs are cleared.
                        setDivTipe_Enable(0)

                        DelProc = True

                    End If

                End If
            Else

                ' A VB string comparison with Nothing treats Nothing as "". An empty code box
                ' therefore shows E0005, and a filled one shows I0001.
                If Me.txt004LMS020F010.Text <> Nothing Then

                    Call showMsg("I0001")

                Else

                    Call showMsg("E0005")

                End If

            End If

            ' Runs on every path that does not throw, including a cancelled or refused delete, so
            ' focus always returns to the code box and ColorSet is applied again.
            txt004LMS020F010.Select()
            ColorSet()


        Catch ex As Exception
            Throw

        End Try

    End Function

    '****************************************
    '* [機能]管理物マスタ削除
    Private Sub DelLTM_MNGITEM()

        ' Deletes everything stored under the code in txt004LMS020F010 as one transaction. The
        ' master row goes first, then each related table, all matched on MNGITEM_CD.
        log(clsSysMst.logLevel.DBG, "DelLTM_MNGITEM", "管理物マスタ削除 Start")


        Try


            ' Opens its own clsDB from the configuration instead of sharing the one UpdLTM_MNGITEM
            ' is given. Using disposes it on every exit, including the Exit Sub after the commit
            ' and a rethrow.
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData)

                Try

                    ' Holds the affected-row count of each DELETE and is overwritten every time.
                    ' Only the value from the last statement is ever tested.
                    Dim i As Integer

                    '' トランザクションの開始
                    db.ctlTran(clsDB.Enum_TranMode.Begin)

                    ''管理物マスタ
                    db.setSQL("DELETE FROM LTM_MNGITEM WHERE MNGITEM_CD=@MNGITEM_CD")
                    ' Each statement follows the same order: setSQL, then setParam, then setVal
                    ' for @MNGITEM_CD. A table added to this list should copy that order and sit
                    ' before the commit.
                    db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setVal("@MNGITEM_CD", txt004LMS020F010.Text)
                    ' A code that matches no rows leaves i at 0 and raises no error, so deleting a
                    ' missing item still runs all thirteen statements.
                    i = db.execNonQuery()

                    ''貸出情報
                    db.setSQL("DELETE FROM LTI_LENDINFO WHERE MNGITEM_CD=@MNGITEM_CD")
                    db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setVal("@MNGITEM_CD", txt004LMS020F010.Text)
                    i = db.execNonQuery()

                    ''管理物情報
                    db.setSQL("DELETE FROM LTI_MNGITEMINFO WHERE MNGITEM_CD=@MNGITEM_CD")
                    db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setVal("@MNGITEM_CD", txt004LMS020F010.Text)
                    i = db.execNonQuery()

                    ''管理物ステータスマスタ
                    db.setSQL("DELETE FROM LTM_MNGITEMMNGSTATUS WHERE MNGITEM_CD=@MNGITEM_CD")
                    db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setVal("@MNGITEM_CD", txt004LMS020F010.Text)
                    i = db.execNonQuery()

                    ''管理物保管場情報　
                    db.setSQL("DELETE FROM LTM_MNGITEMKEEPLCT WHERE MNGITEM_CD=@MNGITEM_CD")
                    db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setVal("@MNGITEM_CD", txt004LMS020F010.Text)
                    i = db.execNonQuery()

                    ''貸出用プルダウン情報
                    db.setSQL("DELETE FROM LTM_LENDCMB WHERE MNGITEM_CD=@MNGITEM_CD")
                    db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setVal("@MNGITEM_CD", txt004LMS020F010.Text)
                    i = db.execNonQuery()

                    ''区分１
                    db.setSQL("DELETE FROM LTM_DIV1 WHERE MNGITEM_CD=@MNGITEM_CD")
                    db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setVal("@MNGITEM_CD", txt004LMS020F010.Text)
                    i = db.execNonQuery()

                    ''区分２
                    db.setSQL("DELETE FROM LTM_DIV2 WHERE MNGITEM_CD=@MNGITEM_CD")
                    db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setVal("@MNGITEM_CD", txt004LMS020F010.Text)
                    i = db.execNonQuery()

                    ''管理物返却項目選択情報
                    db.setSQL("DELETE FROM LTI_MNGITEM_RETVALUE WHERE MNGITEM_CD=@MNGITEM_CD")
                    db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setVal("@MNGITEM_CD", txt004LMS020F010.Text)
                    i = db.execNonQuery()

                    ''管理物定義情報
                    db.setSQL("DELETE FROM LTM_MNGITEM_DEFINITION WHERE MNGITEM_CD=@MNGITEM_CD")
                    db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setVal("@MNGITEM_CD", txt004LMS020F010.Text)
                    i = db.execNonQuery()

                    ''区分１グループコンボボックス定義マスタ
                    db.setSQL("DELETE FROM LTM_DIV1_GRP WHERE MNGITEM_CD=@MNGITEM_CD")
                    db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setVal("@MNGITEM_CD", txt004LMS020F010.Text)
                    i = db.execNonQuery()

                    ''区分２グループコンボボックス定義マスタ
                    db.setSQL("DELETE FROM LTM_DIV2_GRP WHERE MNGITEM_CD=@MNGITEM_CD")
                    db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setVal("@MNGITEM_CD", txt004LMS020F010.Text)
                    i = db.execNonQuery()

                    ''定時保管場所マスタ
                    db.setSQL("DELETE FROM LTM_LENDAIM_KEEPLCT WHERE MNGITEM_CD=@MNGITEM_CD")
                    db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setVal("@MNGITEM_CD", txt004LMS020F010.Text)
                    ' This is the count the check below sees. It is the number of
                    ' LTM_LENDAIM_KEEPLCT rows removed, not the master row count.
                    i = db.execNonQuery()

                    '' コミット
                    db.ctlTran(clsDB.Enum_TranMode.Commit)

                    ' The check runs after the commit and only returns early. All deletions stay
                    ' committed whatever the value of i.
                    If i <> 1 Then

                        Exit Sub

                    End If

                Catch ex As Exception

                    ' statTran is checked so that rollback is attempted only while a transaction
                    ' is still open. A failure raised after the commit, or before ctlTran(Begin) took
                    ' effect, skips the rollback and is rethrown as it is.
                    If db.statTran Then

                        '' ロールバック
                        db.ctlTran(clsDB.Enum_TranMode.RollBack)

                    End If
                    ' After any rollback, the original exception goes on to the outer handler and
                    ' then to DelProc, which rethrows it as well.
                    Throw

                End Try

            End Using

        Catch ex As Exception

            ' Covers failures outside the inner Try, such as creating the clsDB instance, and
            ' passes them to DelProc unchanged.
            Throw

        End Try

    End Sub


End Class
