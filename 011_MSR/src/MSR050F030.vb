' A form that applies one or more bulk edits to the patient rows selected in a grid passed in by
' the caller, writing mainly to LORRIRIA_CH and, for some items, to LORRIRIA_HSP and
' LORRIRIA_DOCTOR. On load it fills the selection combos. RunProc validates the ticked items, asks
' for confirmation, copies the selected rows into MTW_SEARCH_WORK under this host's name, and then
' calls UpdProc. UpdProc runs one update method per ticked item in a fixed order, each inside its
' own transaction. Every statement joins MTW_SEARCH_WORK on patient, history and CH_NO and filters
' by @HOST_NM, so only rows loaded by this run are touched. setParamater supplies the host name,
' user and timestamp that every statement needs.
Imports TELREMEX
Imports BRIVIVEL
Imports XCM.clsCommon
Imports XCM.clsMessage
Imports TELREMEX.clsSysMst

Public Class MSR050F030


  ''' <summary>
  ''' Grid given to the constructor. RunProc reads the patients and selected row indices from it to
  ''' decide which rows go into the work table, so it must not be Nothing when RunProc runs.
  ''' </summary>
  Protected pDgvList As DataGridView
  Private pValueFrm As TELREMEX.frmBase = Nothing

  ''' <summary>
  ''' Written to LAST_SELF_OTHER_HSP_DIV when the readmission combo is set to CheckOn. When it is
  ''' set to CheckOff, 0 is written instead.
  ''' </summary>
  Private Const CST_LAST_HSP_DIV As String = "01"   '最終入院区分

  ''' <summary>
  ''' The grid is only stored here and is read later by RunProc. Nothing is queried until the user
  ''' runs the update.
  ''' </summary>
  Sub New(ByVal pDgv As DataGridView)

    ' この呼び出しはデザイナーで必要です。
    InitializeComponent()

    ' InitializeComponent() 呼び出しの後で初期化を追加します。
    pDgvList = pDgv

  End Sub

  ''' <summary>
  ''' Any exception from building the label or loading combos is handed to ErrorProc rather than
  ''' escaping the Load event.
  ''' </summary>
  Private Sub MSR050F030_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
    Const CST_PROCNAME As String = "MSR050F030_Load"
    log(logLevel.NRM, CST_PROCNAME, "フォームロード START")
    Try
      ' The checkbox caption is the environment value followed by "の再設定". For example, an
      ' environment value of "X" gives the caption "Xの再設定". The same checkbox controls the
      ' BYOREKI_NO item in UpdProc.
      chk012MSR050F030.Text = String.Format("{0}の再設定", ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00001))
      ' Combos are filled here, once per form load, so their lists reflect the database at the
      ' moment the form opened.
      setCombo()
    Catch ex As Exception
      ErrorProc(ex, True)
    End Try
  End Sub

  ''' <summary>
  ''' Shown fires after Load, so the combos are already filled when focus is placed.
  ''' </summary>
  Private Sub MSR050F030_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
    Const CST_PROCNAME As String = "MSR050F030_Shown"
    log(logLevel.NRM, CST_PROCNAME, "フォームを開くとき START")
    Try
      ' Initial focus goes to the first item's checkbox, which matches the first entry UpdProc
      ' processes.
      chk001MSR050F030.Select()

    Catch ex As Exception
      ErrorProc(ex, True)
    End Try
  End Sub

  ''' <summary>
  ''' FormClosingProc is called with False, and any exception it raises is routed to ErrorProc so
  ''' the close event does not throw.
  ''' </summary>
  Private Sub MSR050F030_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    Const CST_PROCNAME As String = "MSR050F030_FormClosing"
    log(logLevel.NRM, CST_PROCNAME, "フォームクローズ START")
    Try
      FormClosingProc(False)
    Catch ex As Exception
      ErrorProc(ex, True)
    End Try
  End Sub

  ''' <summary>
  ''' Loads every combo on the form. The Yes/No list comes from clsConst, and the other lists come
  ''' from clsComboCom through a connection opened only for this method. Exceptions are rethrown to
  ''' the Load handler, which reports them.
  ''' </summary>
  Private Sub setCombo()
    Const CST_PROCNAME As String = "setCombo"
    log(logLevel.DBG, CST_PROCNAME, "コンボ設定 START")

    Dim cmpCode As BRIVIVEL.clsComboCom = Nothing
    Dim dt As DataTable = Nothing

    Try
      ' One clsComboCom instance serves all four database lookups below.
      cmpCode = New BRIVIVEL.clsComboCom
      dt = New DataTable
      ' The connection is disposed at the end of the Using block, after the last getCombo call.
      ' The Yes/No table does not need it.
      Using db As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
        'Yes/Noコンボ
        dt = clsConst.getOnYseNo(False)

        '統計対象外
        cmb011MSR050F030.DataSource = dt.Copy
        ' Each combo is bound to its own copy of the table. Two WinForms combos bound to the same
        ' DataTable share one binding position, so choosing a value in one would change the
        ' others.
        cmb011MSR050F030.setDropDownWidth()

        '再入院
        cmb025MSR050F030.DataSource = dt.Copy
        cmb025MSR050F030.setDropDownWidth()

        '同一疾病自院再入院
        cmb027MSR050F030.DataSource = dt.Copy
        cmb027MSR050F030.setDropDownWidth()

        ' The source table is released once all three copies are bound, and dt is cleared so the
        ' Finally block does not dispose it a second time.
        dt.Dispose()
        dt = Nothing

        '登録状況
        dt = cmpCode.getCombo(db, clsComboCom.Enum_ComboType.Enum_M_RegStatus)
        ' The combo receives a copy, so disposing dt right after binding leaves the combo's list
        ' intact. The same pattern is repeated for each lookup below.
        cmb002MSR050F030.DataSource = dt.Copy
        cmb002MSR050F030.setDropDownWidth()
        dt.Dispose()
        dt = Nothing

        '医師区分
        dt = cmpCode.getCombo(db, clsComboCom.Enum_ComboType.Enum_M_DoctorDiv)
        cmb014MSR050F030.DataSource = dt.Copy
        cmb014MSR050F030.setDropDownWidth()
        dt.Dispose()
        dt = Nothing

        '職員
        dt = cmpCode.getCombo(db, clsComboCom.Enum_ComboType.Enum_X_Staff)
        cmb016MSR050F030.DataSource = dt.Copy
        cmb016MSR050F030.setDropDownWidth()
        dt.Dispose()
        dt = Nothing

        '医療機関コンボセット
        dt = cmpCode.getCombo(db, clsComboCom.Enum_ComboType.Enum_M_MedAgency)
        ' One medical-agency list feeds two combos, the referral-source combo here and the
        ' referral-target combo below.
        cmb019MSR050F030.DataSource = dt.Copy
        cmb019MSR050F030.setDropDownWidth()

        ' A separate copy keeps the two agency combos independent, so each can show its own
        ' selection.
        cmb022MSR050F030.DataSource = dt.Copy
        cmb022MSR050F030.setDropDownWidth()

        ' After this point dt is Nothing on the normal path. The Finally block disposes it only if
        ' an exception left a table assigned partway through.
        dt.Dispose()
        dt = Nothing


      End Using
    Catch ex As Exception
      Throw
    Finally
      cmpCode = Nothing
      ' This covers the case where getCombo succeeded but binding failed, which would leave a live
      ' table in dt.
      If dt IsNot Nothing Then
        dt.Dispose()
        dt = Nothing
      End If
    End Try
  End Sub


  ''' <summary>
  ''' 入力チェック
  ''' </summary>
  ''' <remarks></remarks>
  Private Function ChkData() As Boolean
    ' Collects every validation failure through addErrList before deciding, so the user sees all
    ' problems at once rather than only the first. It returns False after nextErrForm when
    ' getErrCount reports any error, and otherwise returns True.
    Const CST_PROCNAME As String = "ChkData"
    log(logLevel.DBG, CST_PROCNAME, "入力チェック START")

    Try
      '更新対象未選択チェック
      If chk001MSR050F030.Checked = False AndAlso _
            chk004MSR050F030.Checked = False AndAlso _
            chk010MSR050F030.Checked = False AndAlso _
            chk012MSR050F030.Checked = False AndAlso _
            chk013MSR050F030.Checked = False AndAlso _
            chk018MSR050F030.Checked = False AndAlso _
            chk021MSR050F030.Checked = False AndAlso _
            chk024MSR050F030.Checked = False AndAlso _
           chk026MSR050F030.Checked = False Then
        ' This is raised only when all nine item checkboxes are off, the same nine that UpdProc
        ' maps to typeList.
        addErrList("E0014", "MSR050F030", "更新対象", New String() {"更新対象", Nothing})
      End If


      '統計対象外未選択チェック
      If chk010MSR050F030.Checked = True AndAlso cmb011MSR050F030.SelectedIndex = -1 Then
        ' SelectedIndex = -1 means no row of the Yes/No list is chosen. Any chosen row, including
        ' a "No" row, passes this check.
        addErrList("E0001", cmb011MSR050F030.Name, chk010MSR050F030.Text, Nothing)
      End If

      '医師追加未選択チェック
      If chk013MSR050F030.Checked Then
        ' The doctor item needs both a doctor division and a staff code, because UpdDoctorData
        ' inserts both columns from these combos' Text. Each empty combo adds its own error.
        If String.IsNullOrEmpty(cmb014MSR050F030.Text) Then
          addErrList("E0001", cmb014MSR050F030.Name, chk013MSR050F030.Text, Nothing)
        End If

        ' This tests the displayed Text, not SelectedIndex, so typed text that matches no list
        ' entry still passes.
        If String.IsNullOrEmpty(cmb016MSR050F030.Text) Then
          addErrList("E0001", cmb016MSR050F030.Name, chk013MSR050F030.Text, Nothing)
        End If
      End If

      '再入院未選択チェック
      If chk024MSR050F030.Checked AndAlso cmb025MSR050F030.SelectedIndex = -1 Then
        ' Both readmission checks test SelectedIndex on the Yes/No combos, matching how the update
        ' methods read SelectedValue from them.
        addErrList("E0001", cmb025MSR050F030.Name, chk024MSR050F030.Text, Nothing)
      End If

      '同一疾病自院再入院未選択チェック
      If chk026MSR050F030.Checked AndAlso cmb027MSR050F030.SelectedIndex = -1 Then
        addErrList("E0001", cmb027MSR050F030.Name, chk026MSR050F030.Text, Nothing)
      End If

      ' The error count is read after all checks have run. Any single failure stops the run before
      ' the confirmation prompt.
      If getErrCount() > 0 Then
        'エラーがある場合、次の画面へ移行
        nextErrForm()
        '処理中断
        Return False
      End If

      ' True means every ticked item has the input its update method reads.
      Return True

    Catch ex As Exception
      Throw
    End Try
  End Function

  ''' <summary>
  ''' テーブルデータ更新（登録状況）
  ''' </summary>
  ''' <param name="db"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Private Function updRegStatusData(ByVal db As clsDB) As Boolean
    ' Sets REG_STATUS_CD on every LORRIRIA_CH row that matches a work-table row for this host.
    ' With no matching work rows, zero rows are updated and the method still returns True.
    Const CST_PROCNAME As String = "updRegStatusData"
    log(logLevel.DBG, CST_PROCNAME, "テーブルデータ更新（登録状況） START")

    Try
      With db

        ' The FROM/INNER JOIN form restricts the update to rows whose three-part key (PATIENT_NO,
        ' HSP_HISTORY_NO, CH_NO) appears in MTW_SEARCH_WORK. The HOST_NM filter keeps other hosts'
        ' work rows out.
        .setSQL(" UPDATE c " _
              & "  SET c.REG_STATUS_CD                  =@REG_STATUS_CD  " _
              & "    ,c.LASTUPD_DT                     =@LASTUPD_DT  " _
              & "    ,c.LASTUPDUSER_CD                 =@LASTUPDUSER_CD  " _
              & "FROM MTW_SEARCH_WORK " _
              & "      INNER JOIN LORRIRIA_CH AS c " _
              & "   ON MTW_SEARCH_WORK.PATIENT_NO       = c.PATIENT_NO " _
              & "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = c.HSP_HISTORY_NO " _
              & "  AND MTW_SEARCH_WORK.CH_NO            = c.CH_NO " _
              & "WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM" _
            , False)

        ' The shared parameters are added after setSQL and before the statement's own parameter,
        ' the same order every update in this form follows.
        Call setParamater(db)

        '登録状況
        .setParam("@REG_STATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        ' This writes the combo's displayed Text, whereas the Yes/No items use SelectedValue.
        .setVal("@REG_STATUS_CD", cmb002MSR050F030.Text)

        ' Any SqlException propagates to UpdProc, which rolls back this item's transaction and
        ' reports the failing item.
        .execNonQuery(False)

      End With

      Return True

    Catch ex As Exception
      Throw
    End Try
  End Function

  ''' <summary>
  ''' テーブルデータ更新（登録完了日）
  ''' </summary>
  ''' <param name="db"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Private Function updRegFinishedDTData(ByVal db As clsDB) As Boolean
    ' Sets REG_FINISHED_DT from one of three sources, chosen by whichever radio button is checked.
    ' The date can be a typed date, the row's own END_DT, or the admission's OUT_HSP_DT.
    Const CST_PROCNAME As String = "updRegFinishedDTData"
    log(logLevel.DBG, CST_PROCNAME, "テーブルデータ更新（登録完了日） START")

    Try
      With db

        ' Select Case True runs the first Case whose radio button is checked. With grouped radio
        ' buttons only one is checked, so the order matters only for choosing between them.
        Select Case True
          ' Only this branch references @REG_FINISHED_DT, so the value is bound further down only
          ' when this radio button is checked.
          Case rdo005MSR050F030.Checked
            '指定の場合
            .setSQL(" UPDATE c " _
                  & " SET  c.REG_FINISHED_DT                =@REG_FINISHED_DT  " _
                  & "    ,c.LASTUPD_DT                     =@LASTUPD_DT  " _
                  & "    ,c.LASTUPDUSER_CD                 =@LASTUPDUSER_CD  " _
                  & "FROM MTW_SEARCH_WORK " _
                  & "      INNER JOIN LORRIRIA_CH AS c " _
                  & "   ON MTW_SEARCH_WORK.PATIENT_NO       = c.PATIENT_NO " _
                  & "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = c.HSP_HISTORY_NO " _
                  & "  AND MTW_SEARCH_WORK.CH_NO            = c.CH_NO " _
                  & "WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM" _
                , False)

          ' This copies END_DT from the same LORRIRIA_CH row and needs no extra parameter.
          Case rdo006MSR050F030.Checked
            '終了日の場合
            .setSQL(" UPDATE c " _
                  & " SET c.REG_FINISHED_DT                 = c.END_DT  " _
                  & "    ,c.LASTUPD_DT                     =@LASTUPD_DT  " _
                  & "    ,c.LASTUPDUSER_CD                 =@LASTUPDUSER_CD  " _
                  & "FROM MTW_SEARCH_WORK " _
                  & "      INNER JOIN LORRIRIA_CH AS c " _
                  & "   ON MTW_SEARCH_WORK.PATIENT_NO       = c.PATIENT_NO " _
                  & "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = c.HSP_HISTORY_NO " _
                  & "  AND MTW_SEARCH_WORK.CH_NO            = c.CH_NO " _
                  & "WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM" _
                , False)

          ' The extra join to LORRIRIA_HSP on patient and history supplies OUT_HSP_DT. A CH row
          ' with no matching HSP row is left out by the inner join and is not updated.
          Case rdo007MSR050F030.Checked
            '退院日の場合
            .setSQL(" UPDATE c " _
                  & " SET  c.REG_FINISHED_DT                = h.OUT_HSP_DT  " _
                  & "    ,c.LASTUPD_DT                     =@LASTUPD_DT  " _
                  & "    ,c.LASTUPDUSER_CD                 =@LASTUPDUSER_CD  " _
                  & "FROM MTW_SEARCH_WORK " _
                  & "      INNER JOIN LORRIRIA_CH AS c " _
                  & "   ON MTW_SEARCH_WORK.PATIENT_NO       = c.PATIENT_NO " _
                  & "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = c.HSP_HISTORY_NO " _
                  & "  AND MTW_SEARCH_WORK.CH_NO            = c.CH_NO " _
                  & "INNER JOIN LORRIRIA_HSP AS h " _
                  & "   ON c.PATIENT_NO                     = h.PATIENT_NO " _
                  & "  AND c.HSP_HISTORY_NO                 = h.HSP_HISTORY_NO " _
                  & "WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM" _
                , False)
          Case Else
        End Select

        ' The shared parameters are added after whichever statement was chosen.
        Call setParamater(db)

        ' This repeats the branch test so the date parameter exists only for the statement that
        ' uses it.
        If rdo005MSR050F030.Checked Then
          '登録完了日
          .setParam("@REG_FINISHED_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
          ' The date is passed as the control's Text, typed as NVarChar, leaving the database to
          ' convert it to the column's type.
          .setVal("@REG_FINISHED_DT", dte008MSR050F030.Text)
        End If

        ' The statement runs inside the transaction UpdProc opened for this item.
        .execNonQuery(False)

      End With

      Return True

    Catch ex As Exception
      Throw
    End Try
  End Function

  ''' <summary>
  ''' テーブルデータ更新（統計対象外）
  ''' </summary>
  ''' <param name="db"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Private Function updExcStData(ByVal db As clsDB) As Boolean
    ' Sets EXCLUDE_STATISTICS_FLG from the Yes/No combo for all work-table rows of this host.
    Const CST_PROCNAME As String = "updExcStData"
    log(logLevel.DBG, CST_PROCNAME, "テーブルデータ更新（統計対象外） START")

    Try
      With db

        ' Same join-and-host filter as the other single-column updates, so the rows affected are
        ' exactly the selected ones loaded by RunProc.
        .setSQL(" UPDATE c " _
              & " SET c.EXCLUDE_STATISTICS_FLG          =@EXCLUDE_STATISTICS_FLG  " _
              & "    ,c.LASTUPD_DT                     =@LASTUPD_DT  " _
              & "    ,c.LASTUPDUSER_CD                 =@LASTUPDUSER_CD  " _
              & "FROM MTW_SEARCH_WORK " _
              & "      INNER JOIN LORRIRIA_CH AS c " _
              & "   ON MTW_SEARCH_WORK.PATIENT_NO       = c.PATIENT_NO " _
              & "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = c.HSP_HISTORY_NO " _
              & "  AND MTW_SEARCH_WORK.CH_NO            = c.CH_NO " _
              & "WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM" _
            , False)

        Call setParamater(db)

        '統計対象外
        .setParam("@EXCLUDE_STATISTICS_FLG", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        ' SelectedValue is the value member of the Yes/No table. ChkData has already ensured a row
        ' is selected when this item is ticked.
        .setVal("@EXCLUDE_STATISTICS_FLG", cmb011MSR050F030.SelectedValue)

        .execNonQuery(False)

      End With

      Return True

    Catch ex As Exception
      Throw
    End Try
  End Function

  ''' <summary>
  ''' テーブルデータ更新（病歴番号再設定)
  ''' </summary>
  ''' <param name="db"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Private Function updByorekiData(ByVal db As clsDB, ByVal BPoint As Integer, ByVal Bcount As Integer) As Boolean
    ' Rebuilds BYOREKI_NO from a substring of PATIENT_NO on LORRIRIA_CH, then copies the result to
    ' LORRIRIA_HSP. BPoint and Bcount come from two environment settings that UpdProc has already
    ' checked are positive.
    Const CST_PROCNAME As String = "updByorekiData"
    log(logLevel.DBG, CST_PROCNAME, "テーブルデータ更新（病歴番号再設定) START")

    Try
      With db

        ' SQL SUBSTRING is 1-based. For example, PATIENT_NO "0012345678" with start 3 and length 8
        ' gives "12345678". A start beyond the string's length gives an empty string.
        .setSQL(" UPDATE c " _
              & "  SET c.BYOREKI_NO                     =SUBSTRING(c.PATIENT_NO,@BYOREKI_START,@BYOREKI_LENGTH)   " _
              & "    ,c.LASTUPD_DT                     =@LASTUPD_DT  " _
              & "    ,c.LASTUPDUSER_CD                 =@LASTUPDUSER_CD  " _
              & "FROM MTW_SEARCH_WORK " _
              & "      INNER JOIN LORRIRIA_CH AS c " _
              & "   ON MTW_SEARCH_WORK.PATIENT_NO       = c.PATIENT_NO " _
              & "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = c.HSP_HISTORY_NO " _
              & "  AND MTW_SEARCH_WORK.CH_NO            = c.CH_NO " _
              & "WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM" _
            , False)

        ' setParamater is called again after each setSQL in this method. The second statement
        ' binds its parameters the same way.
        Call setParamater(db)

        ' Start and length are bound as integers to match SUBSTRING's arguments.
        .setParam("@BYOREKI_START", TELREMEX.clsDB.Enum_dbType.dbInt)
        .setParam("@BYOREKI_LENGTH", TELREMEX.clsDB.Enum_dbType.dbInt)
        .setVal("@BYOREKI_START", BPoint)
        .setVal("@BYOREKI_LENGTH", Bcount)

        ' The first statement must finish before the second, because the copy to LORRIRIA_HSP
        ' reads the BYOREKI_NO values written here.
        .execNonQuery(False)

        ' Reads the BYOREKI_NO written by the statement above, so the two must stay in this order.
        ' Only the row with MAIN_DPM_FLG on feeds LORRIRIA_HSP.
        .setSQL(" UPDATE h " _
              & "  SET h.BYOREKI_NO                     = c.BYOREKI_NO  " _
              & "    ,h.LASTUPD_DT                     =@LASTUPD_DT  " _
              & "    ,h.LASTUPDUSER_CD                 =@LASTUPDUSER_CD  " _
              & "FROM MTW_SEARCH_WORK " _
              & "      INNER JOIN LORRIRIA_CH AS c " _
              & "   ON MTW_SEARCH_WORK.PATIENT_NO       = c.PATIENT_NO " _
              & "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = c.HSP_HISTORY_NO " _
              & "  AND MTW_SEARCH_WORK.CH_NO            = c.CH_NO " _
              & "INNER JOIN LORRIRIA_HSP AS h " _
              & "   ON c.PATIENT_NO                     = h.PATIENT_NO " _
              & "  AND c.HSP_HISTORY_NO                 = h.HSP_HISTORY_NO " _
              & "WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM " _
              & "  AND c.MAIN_DPM_FLG                   =@FLG_ON" _
            , False)

        ' The second statement has its own parameter set: the shared three plus @FLG_ON.
        Call setParamater(db)
        .setParam("@FLG_ON", TELREMEX.clsDB.Enum_dbType.dbInt)
        ' The CheckOn flag value limits the copy to CH rows marked as the main one, so each
        ' admission gets one BYOREKI_NO.
        .setVal("@FLG_ON", clsConst.Enum_CheckBox_Flg.CheckOn)

        .execNonQuery(False)

      End With

      Return True

    Catch ex As Exception
      Throw
    End Try
  End Function

  ''' <summary>
  ''' テーブルデータ更新（医師追加)
  ''' </summary>
  ''' <param name="db"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Private Function UpdDoctorData(ByVal db As clsDB) As Boolean
    ' Adds one LORRIRIA_DOCTOR row per selected CH row, then refreshes DOCTOR_CD on LORRIRIA_CH
    ' and, for discharged admissions, on LORRIRIA_HSP. The three statements must run in this
    ' order, because each reads what the previous one wrote.
    Const CST_PROCNAME As String = "updDoctorData"
    log(logLevel.DBG, CST_PROCNAME, "テーブルデータ更新（医師追加） START")

    Try
      With db

        ' INSERT ... SELECT produces one new doctor row for each work-table row of this host that
        ' joins to LORRIRIA_CH.
        .setSQL("INSERT INTO LORRIRIA_DOCTOR(" _
              & "PATIENT_NO," _
              & "HSP_HISTORY_NO," _
              & "CH_NO," _
              & "DOCTOR_SERIAL_NO," _
              & "MAIN_DOCTOR_FLG," _
              & "DOCTOR_DIV," _
              & "DOCTOR_CD," _
              & "ATTEND_START_DT," _
              & "ATTEND_END_DT," _
              & "LASTUPD_DT," _
              & "LASTUPDUSER_CD " _
              & ")" _
              & "  SELECT   " _
              & "MTW_SEARCH_WORK.PATIENT_NO," _
              & " MTW_SEARCH_WORK.HSP_HISTORY_NO," _
              & " MTW_SEARCH_WORK.CH_NO," _
              & " ISNULL((SELECT MAX(DOCTOR_SERIAL_NO) AS MAX_NO " _
              & " FROM LORRIRIA_DOCTOR" _
              & " WHERE PATIENT_NO = MTW_SEARCH_WORK.PATIENT_NO " _
              & "  AND HSP_HISTORY_NO = MTW_SEARCH_WORK.HSP_HISTORY_NO " _
              & "  AND CH_NO = MTW_SEARCH_WORK.CH_NO" _
              & "  ),0) + 1" _
              & " , ISNULL((SELECT MIN(MAIN_DOCTOR_FLG) AS MIN_NO " _
              & " FROM LORRIRIA_DOCTOR" _
              & " WHERE PATIENT_NO = MTW_SEARCH_WORK.PATIENT_NO " _
              & "  AND HSP_HISTORY_NO = MTW_SEARCH_WORK.HSP_HISTORY_NO " _
              & "  AND CH_NO = MTW_SEARCH_WORK.CH_NO" _
              & "  ),0)" _
              & " ,@DOCTOR_DIV" _
              & ",@DOCTOR_CD" _
              & ", c.START_DT" _
              & ", c.END_DT" _
              & ",@LASTUPD_DT" _
              & ",@LASTUPDUSER_CD" _
              & "  FROM MTW_SEARCH_WORK " _
              & "      INNER JOIN LORRIRIA_CH AS c " _
              & "   ON MTW_SEARCH_WORK.PATIENT_NO       = c.PATIENT_NO " _
              & "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = c.HSP_HISTORY_NO " _
              & "  AND MTW_SEARCH_WORK.CH_NO            = c.CH_NO " _
              & "WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM" _
            , False)

        ' The shared parameters supply LASTUPD_DT and LASTUPDUSER_CD for the inserted rows as well
        ' as the host filter.
        Call setParamater(db)

        .setParam("@DOCTOR_DIV", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        .setParam("@DOCTOR_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        ' Division and code are taken from the combos' Text, which ChkData has required to be
        ' non-empty.
        .setVal("@DOCTOR_DIV", cmb014MSR050F030.Text)
        .setVal("@DOCTOR_CD", cmb016MSR050F030.Text)

        ' DOCTOR_SERIAL_NO is the highest existing serial for that CH key plus one, or 1 when none
        ' exist. For example, existing serials 1 and 2 give 3. MAIN_DOCTOR_FLG copies the lowest
        ' existing flag, or 0 for a first doctor.
        .execNonQuery(False)

        ' Must run after the insert. LORRIRIA_CH.DOCTOR_CD is refreshed from whichever doctor row has
        ' MAIN_DOCTOR_FLG on, and that row may now be the one just added.
        .setSQL(" UPDATE c " _
              & "  SET c.DOCTOR_CD                      = d.DOCTOR_CD  " _
              & "    ,c.LASTUPD_DT                     =@LASTUPD_DT  " _
              & "    ,c.LASTUPDUSER_CD                 =@LASTUPDUSER_CD  " _
              & "FROM MTW_SEARCH_WORK " _
              & "      INNER JOIN LORRIRIA_CH AS c " _
              & "   ON MTW_SEARCH_WORK.PATIENT_NO       = c.PATIENT_NO " _
              & "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = c.HSP_HISTORY_NO " _
              & "  AND MTW_SEARCH_WORK.CH_NO            = c.CH_NO " _
              & "      LEFT JOIN LORRIRIA_DOCTOR AS d " _
              & "   ON c.PATIENT_NO                     = d.PATIENT_NO " _
              & "  AND c.HSP_HISTORY_NO                 = d.HSP_HISTORY_NO " _
              & "  AND c.CH_NO                          = d.CH_NO " _
              & "WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM " _
              & "  AND d.MAIN_DOCTOR_FLG" & vbTab & vbTab & vbTab & vbTab & "   =@FLG_ON" _
            , False)

        ' This statement needs @FLG_ON on top of the shared parameters, bound here with the
        ' CheckOn value.
        Call setParamater(db)
        .setParam("@FLG_ON", TELREMEX.clsDB.Enum_dbType.dbInt)
        .setVal("@FLG_ON", clsConst.Enum_CheckBox_Flg.CheckOn)

        .execNonQuery(False)

        ' The third statement copies the refreshed CH DOCTOR_CD to LORRIRIA_HSP. It does so only
        ' through CH rows with MAIN_DPM_FLG on, and only for admissions whose OUT_HSP_DT is
        ' already set. Admissions without a discharge date keep their existing DOCTOR_CD.
        .setSQL(" UPDATE h " _
              & "  SET h.DOCTOR_CD                       = c.DOCTOR_CD  " _
              & "    ,h.LASTUPD_DT                      =@LASTUPD_DT  " _
              & "    ,h.LASTUPDUSER_CD" & vbTab & vbTab & vbTab & vbTab & vbTab & "=@LASTUPDUSER_CD  " _
              & "FROM MTW_SEARCH_WORK " _
              & "      INNER JOIN LORRIRIA_HSP AS h " _
              & "   ON MTW_SEARCH_WORK.PATIENT_NO       = h.PATIENT_NO " _
              & "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = h.HSP_HISTORY_NO " _
              & "      LEFT JOIN LORRIRIA_CH AS c " _
              & "   ON h.PATIENT_NO                     = c.PATIENT_NO " _
              & "  AND h.HSP_HISTORY_NO                 = c.HSP_HISTORY_NO " _
              & "WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM " _
              & "  AND c.MAIN_DPM_FLG                   =@FLG_ON " _
              & "  AND h.OUT_HSP_DT                     IS NOT NULL" _
            , False)

        ' Each statement gets a fresh LASTUPD_DT from Date.Now, so the three statements in this
        ' method can carry slightly different timestamps.
        Call setParamater(db)
        .setParam("@FLG_ON", TELREMEX.clsDB.Enum_dbType.dbInt)
        .setVal("@FLG_ON", clsConst.Enum_CheckBox_Flg.CheckOn)

        .execNonQuery(False)

      End With

      Return True

    Catch ex As Exception
      Throw
    End Try
  End Function

  ''' <summary>
  ''' テーブルデータ更新（紹介元医療機関）
  ''' </summary>
  ''' <param name="db"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Private Function updHspIntData(ByVal db As clsDB) As Boolean
    ' Writes the referral-source code and name to the selected LORRIRIA_CH rows in one statement.
    Const CST_PROCNAME As String = "updHspIntData"
    log(logLevel.DBG, CST_PROCNAME, "テーブルデータ更新（紹介元医療機関） START")

    Try
      With db

        ' Code and name are set together, so the stored name always comes from the same selection
        ' as the code.
        .setSQL(" UPDATE c " _
              & "  SET c.INTRODUCED_CD                  =@INTRODUCED_CD   " _
              & "    ,c.INTRODUCED_NM                  =@INTRODUCED_NM   " _
              & "    ,c.LASTUPD_DT                     =@LASTUPD_DT  " _
              & "    ,c.LASTUPDUSER_CD                 =@LASTUPDUSER_CD  " _
              & "FROM MTW_SEARCH_WORK " _
              & "      INNER JOIN LORRIRIA_CH AS c " _
              & "   ON MTW_SEARCH_WORK.PATIENT_NO       = c.PATIENT_NO " _
              & "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = c.HSP_HISTORY_NO " _
              & "  AND MTW_SEARCH_WORK.CH_NO            = c.CH_NO " _
              & "WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM" _
            , False)

        Call setParamater(db)

        '紹介元医療機関
        .setParam("@INTRODUCED_CD ", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        .setParam("@INTRODUCED_NM ", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        ' The code comes from the agency combo's Text.
        .setVal("@INTRODUCED_CD ", cmb019MSR050F030.Text)
        ' The name is taken from the label next to the combo rather than from the combo itself.
        .setVal("@INTRODUCED_NM ", lbl020MSR050F030.Text)


        .execNonQuery(False)

      End With

      Return True

    Catch ex As Exception
      Throw
    End Try
  End Function

  ''' <summary>
  ''' テーブルデータ更新（紹介先医療機関）
  ''' </summary>
  ''' <param name="db"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Private Function updHspRefData(ByVal db As clsDB) As Boolean
    ' Mirrors updHspIntData for the referral-target columns, using the second agency combo and its
    ' label.
    Const CST_PROCNAME As String = "updHspRefData"
    log(logLevel.DBG, CST_PROCNAME, "テーブルデータ更新（紹介先医療機関） START")

    Try
      With db

        ' Same join and host filter as the other single-table updates.
        .setSQL(" UPDATE c " _
              & "  SET c.REFERENCE_CD                   =@REFERENCE_CD   " _
              & "    ,c.REFERENCE_NM                   =@REFERENCE_NM   " _
              & "    ,c.LASTUPD_DT                     =@LASTUPD_DT  " _
              & "    ,c.LASTUPDUSER_CD                 =@LASTUPDUSER_CD  " _
              & "FROM MTW_SEARCH_WORK " _
              & "      INNER JOIN LORRIRIA_CH AS c " _
              & "   ON MTW_SEARCH_WORK.PATIENT_NO       = c.PATIENT_NO " _
              & "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = c.HSP_HISTORY_NO " _
              & "  AND MTW_SEARCH_WORK.CH_NO            = c.CH_NO " _
              & "WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM" _
            , False)

        Call setParamater(db)

        '紹介先医療機関
        .setParam("@REFERENCE_CD ", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        .setParam("@REFERENCE_NM ", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        ' Code and name come from the combo's Text and the adjacent label, as for the referral
        ' source.
        .setVal("@REFERENCE_CD ", cmb022MSR050F030.Text)
        .setVal("@REFERENCE_NM ", lbl023MSR050F030.Text)


        .execNonQuery(False)

      End With

      Return True

    Catch ex As Exception
      Throw
    End Try
  End Function

  ''' <summary>
  ''' テーブルデータ更新（再入院）
  ''' </summary>
  ''' <param name="db"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Private Function updReadmissionData(ByVal db As clsDB) As Boolean
    ' Three statements run in order. The first writes the readmission flag and its division, the
    ' second derives LAST_OUT_HSP_DT, and the third copies all three values to LORRIRIA_HSP
    ' according to an environment setting.
    Const CST_PROCNAME As String = "updReadmissionData"
    log(logLevel.DBG, CST_PROCNAME, "テーブルデータ更新（再入院） START")

    Try
      With db

        ' The first statement sets READMISSION_FLG and LAST_SELF_OTHER_HSP_DIV together, so both
        ' reflect the same combo choice.
        .setSQL(" UPDATE c   " _
              & "  SET c.LASTUPD_DT                     =@LASTUPD_DT   " _
              & "    ,c.LASTUPDUSER_CD                 =@LASTUPDUSER_CD   " _
              & "    ,c.READMISSION_FLG                =@READMISSION_FLG   " _
              & "    ,c.LAST_SELF_OTHER_HSP_DIV        =@LAST_SELF_OTHER_HSP_DIV  " _
              & " FROM MTW_SEARCH_WORK  " _
              & "      INNER JOIN LORRIRIA_CH AS c  " _
              & "   ON MTW_SEARCH_WORK.PATIENT_NO       = c.PATIENT_NO  " _
              & "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = c.HSP_HISTORY_NO  " _
              & "  AND MTW_SEARCH_WORK.CH_NO            = c.CH_NO " _
              & " WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM" _
            , False)
        Call setParamater(db)

        ' The flag is bound as an integer and the division as text, matching how each is set
        ' below.
        .setParam("@READMISSION_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
        .setParam("@LAST_SELF_OTHER_HSP_DIV", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

        ' The combo's SelectedValue is bound as the flag. ChkData has already required a
        ' selection.
        .setVal("@READMISSION_FLG", cmb025MSR050F030.SelectedValue)
        ' The division depends on the same value. For example, choosing the CheckOn row writes
        ' "01", and choosing the CheckOff row writes 0.
        Select Case cmb025MSR050F030.SelectedValue
          Case clsConst.Enum_CheckBox_Flg.CheckOff
            ' 0 is written to the division when the readmission value is the CheckOff constant.
            .setVal("@LAST_SELF_OTHER_HSP_DIV", 0)
          Case clsConst.Enum_CheckBox_Flg.CheckOn
            ' CheckOn stores the class constant for the division.
            .setVal("@LAST_SELF_OTHER_HSP_DIV", CST_LAST_HSP_DIV)
          Case Else
        End Select
        ' This must run before the date statement, which is its own step and does not reread the
        ' flag from the table.
        .execNonQuery(False)

        ' Runs after the flag update. Here @FLG_ON holds the chosen readmission value, not the on
        ' constant. A value of '0' clears LAST_OUT_HSP_DT. Otherwise an existing date is kept and
        ' an empty one is filled from h.OUT_HSP_DT.
        .setSQL(" UPDATE c   " _
             & "  SET c.LASTUPD_DT                     =@LASTUPD_DT   " _
             & "    ,c.LASTUPDUSER_CD                 =@LASTUPDUSER_CD" _
             & ",c.LAST_OUT_HSP_DT                = " _
             & "(CASE WHEN @FLG_ON = '0'   THEN NULL" _
             & " WHEN c.LAST_OUT_HSP_DT IS NULL THEN h.OUT_HSP_DT" _
             & " ELSE c.LAST_OUT_HSP_DT END)  " _
             & " FROM MTW_SEARCH_WORK  " _
             & "      INNER JOIN LORRIRIA_CH AS c  " _
             & "   ON MTW_SEARCH_WORK.PATIENT_NO       = c.PATIENT_NO  " _
             & "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = c.HSP_HISTORY_NO  " _
             & "  AND MTW_SEARCH_WORK.CH_NO            = c.CH_NO " _
             & "  LEFT JOIN LORRIRIA_HSP AS h  " _
             & "   ON c.PATIENT_NO                     = h.PATIENT_NO " _
             & " WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM" _
            , False)
        ' This second statement has its own parameter set, because @FLG_ON is added here with the
        ' combo value.
        Call setParamater(db)

        ' Bound as NVarChar, because the CASE expression compares @FLG_ON with the text '0'.
        .setParam("@FLG_ON", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        ' The combo's SelectedValue is reused here, so the date rule follows the same choice
        ' written to READMISSION_FLG.
        .setVal("@FLG_ON", cmb025MSR050F030.SelectedValue, False)
        .execNonQuery(False)

        ' Copies the values just written on LORRIRIA_CH up to LORRIRIA_HSP, so it must run after the two
        ' statements above. Setting "1" takes them from the row with MAIN_DPM_FLG on, and "2" from
        ' the row with HSP_FLG on.
        Select Case ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00173)
          ' Setting "1" propagates from the main CH row. With any setting other than "1" or "2",
          ' no new statement is set here.
          Case "1"
            .setSQL(" UPDATE h   " _
                  & "  SET h.LASTUPD_DT                     =@LASTUPD_DT   " _
                  & "    ,h.LASTUPDUSER_CD                 =@LASTUPDUSER_CD   " _
                  & "    ,h.READMISSION_FLG                = c.READMISSION_FLG   " _
                  & "    ,h.LAST_SELF_OTHER_HSP_DIV        = c.LAST_SELF_OTHER_HSP_DIV   " _
                  & "    ,h.LAST_OUT_HSP_DT                = c.LAST_OUT_HSP_DT  " _
                  & " FROM MTW_SEARCH_WORK  " _
                  & "      INNER JOIN LORRIRIA_HSP AS h  " _
                  & "   ON MTW_SEARCH_WORK.PATIENT_NO       = h.PATIENT_NO  " _
                  & "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = h.HSP_HISTORY_NO  " _
                  & "      LEFT JOIN LORRIRIA_CH AS c  " _
                  & "   ON h.PATIENT_NO                     = c.PATIENT_NO  " _
                  & "  AND h.HSP_HISTORY_NO                 = c.HSP_HISTORY_NO " _
                  & " WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM " _
                  & "  AND c.MAIN_DPM_FLG                    =@FLG_ON" _
                , False)
          Case "2"
            .setSQL(" UPDATE h   " _
                  & "  SET h.LASTUPD_DT                     =@LASTUPD_DT   " _
                  & "    ,h.LASTUPDUSER_CD                 =@LASTUPDUSER_CD   " _
                  & "    ,h.READMISSION_FLG                = c.READMISSION_FLG   " _
                  & "    ,h.LAST_SELF_OTHER_HSP_DIV        = c.LAST_SELF_OTHER_HSP_DIV   " _
                  & "    ,h.LAST_OUT_HSP_DT                = c.LAST_OUT_HSP_DT  " _
                  & " FROM MTW_SEARCH_WORK  " _
                  & "      INNER JOIN LORRIRIA_HSP AS h  " _
                  & "   ON MTW_SEARCH_WORK.PATIENT_NO       = h.PATIENT_NO  " _
                  & "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = h.HSP_HISTORY_NO  " _
                  & "      LEFT JOIN LORRIRIA_CH AS c  " _
                  & "   ON h.PATIENT_NO                     = c.PATIENT_NO  " _
                  & "  AND h.HSP_HISTORY_NO                 = c.HSP_HISTORY_NO " _
                  & " WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM " _
                  & "  AND c.HSP_FLG                         =@FLG_ON" _
                , False)
          Case Else
        End Select

        ' @FLG_ON is declared again for the copy statement, this time holding the CheckOn constant
        ' rather than the combo value used above.
        Call setParamater(db)
        .setParam("@FLG_ON", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        .setVal("@FLG_ON", clsConst.Enum_CheckBox_Flg.CheckOn)
        ' This runs in the same transaction as the two statements above, so a failure here rolls
        ' back the flag and date changes as well.
        .execNonQuery(False)

      End With

      Return True

    Catch ex As Exception
      Throw
    End Try
  End Function

  ''' <summary>
  ''' テーブルデータ更新（同一疾病自院再入院）
  ''' </summary>
  ''' <param name="db"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Private Function UpdSameDiseaseData(ByVal db As clsDB) As Boolean
    ' Works like updReadmissionData for the same-disease columns. It writes
    ' DISEASE_READMISSION_FLG, derives SAME_DISEASE_LAST_HSP_DT, and then copies both to
    ' LORRIRIA_HSP.
    Const CST_PROCNAME As String = "UpdSameDiseaseData"
    log(logLevel.DBG, CST_PROCNAME, "テーブルデータ更新（同一疾病自院再入院） START")
    Dim updSQL As String = Nothing

    Try
      With db

        ' The first statement writes only the flag. The date is handled separately below, so its
        ' rule can compare the chosen value.
        .setSQL(" UPDATE c   " _
              & "  SET c.LASTUPD_DT                     =@LASTUPD_DT   " _
              & "    ,c.LASTUPDUSER_CD                 =@LASTUPDUSER_CD   " _
              & "    ,c.DISEASE_READMISSION_FLG        =@READMISSION_FLG  " _
              & " FROM MTW_SEARCH_WORK  " _
              & "      INNER JOIN LORRIRIA_CH AS c  " _
              & "   ON MTW_SEARCH_WORK.PATIENT_NO       = c.PATIENT_NO  " _
              & "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = c.HSP_HISTORY_NO  " _
              & "  AND MTW_SEARCH_WORK.CH_NO            = c.CH_NO " _
              & " WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM" _
            , False)
        Call setParamater(db)

        ' Bound as an integer, like READMISSION_FLG in the readmission item.
        .setParam("@READMISSION_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
        ' DISEASE_READMISSION_FLG takes the combo value. The statements below derive the date from
        ' this value and then copy both to LORRIRIA_HSP.
        .setVal("@READMISSION_FLG", cmb027MSR050F030.SelectedValue)
        .execNonQuery(False)

        ' With the value '0' the date is cleared. Otherwise an existing date is kept, or an empty
        ' one is filled from h.HSP_DT. For example, an empty date with HSP_DT set takes HSP_DT.
        .setSQL(" UPDATE c   " _
              & "  SET c.LASTUPD_DT                     =@LASTUPD_DT   " _
              & "    ,c.LASTUPDUSER_CD                 =@LASTUPDUSER_CD   " _
              & "    ,c.SAME_DISEASE_LAST_HSP_DT       = (CASE WHEN @FLG_ON = '0' THEN NULL " _
              & "                                                 WHEN c.SAME_DISEASE_LAST_HSP_DT IS NULL THEN h.HSP_DT" _
              & "                                                 ELSE c.SAME_DISEASE_LAST_HSP_DT END)  " _
              & " FROM MTW_SEARCH_WORK  " _
              & "      INNER JOIN LORRIRIA_CH AS c  " _
              & "   ON MTW_SEARCH_WORK.PATIENT_NO       = c.PATIENT_NO  " _
              & "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = c.HSP_HISTORY_NO  " _
              & "  AND MTW_SEARCH_WORK.CH_NO            = c.CH_NO " _
              & "  LEFT JOIN LORRIRIA_HSP AS h  " _
              & "   ON c.PATIENT_NO                     = h.PATIENT_NO " _
              & " WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM" _
            , False)
        Call setParamater(db)

        ' Here @FLG_ON is bound as an integer. SQL Server converts the '0' literal when comparing
        ' it with the integer.
        .setParam("@FLG_ON", TELREMEX.clsDB.Enum_dbType.dbInt)
        ' The combo value is used again, so the date rule matches the flag just written.
        .setVal("@FLG_ON", cmb027MSR050F030.SelectedValue, False)
        .execNonQuery(False)

        ' Copies the two same-disease values from LORRIRIA_CH to LORRIRIA_HSP after they are written above.
        ' "1" uses the row with MAIN_DPM_FLG on, and "2" the row with HSP_FLG on.
        Select Case ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00173)
          ' The "1" and "2" branches differ only in whether MAIN_DPM_FLG or HSP_FLG selects the
          ' source CH row for each admission.
          Case "1"
            .setSQL(" UPDATE h   " _
                  & "  SET h.LASTUPD_DT                     =@LASTUPD_DT   " _
                  & "    ,h.LASTUPDUSER_CD                 =@LASTUPDUSER_CD   " _
                  & "    ,h.DISEASE_READMISSION_FLG        = c.DISEASE_READMISSION_FLG   " _
                  & "    ,h.SAME_DISEASE_LAST_HSP_DT       = c.SAME_DISEASE_LAST_HSP_DT  " _
                  & " FROM MTW_SEARCH_WORK  " _
                  & "      INNER JOIN LORRIRIA_HSP AS h  " _
                  & "   ON MTW_SEARCH_WORK.PATIENT_NO       = h.PATIENT_NO  " _
                  & "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = h.HSP_HISTORY_NO  " _
                  & "      LEFT JOIN LORRIRIA_CH AS c  " _
                  & "   ON h.PATIENT_NO                     = c.PATIENT_NO  " _
                  & "  AND h.HSP_HISTORY_NO                 = c.HSP_HISTORY_NO " _
                  & " WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM " _
                  & "  AND c.MAIN_DPM_FLG                    =@FLG_ON" _
                , False)
          Case "2"
            .setSQL(" UPDATE h   " _
                  & "  SET h.LASTUPD_DT                     =@LASTUPD_DT   " _
                  & "    ,h.LASTUPDUSER_CD                 =@LASTUPDUSER_CD   " _
                  & "    ,h.DISEASE_READMISSION_FLG        = c.DISEASE_READMISSION_FLG   " _
                  & "    ,h.SAME_DISEASE_LAST_HSP_DT       = c.SAME_DISEASE_LAST_HSP_DT  " _
                  & " FROM MTW_SEARCH_WORK  " _
                  & "      INNER JOIN LORRIRIA_HSP AS h  " _
                  & "   ON MTW_SEARCH_WORK.PATIENT_NO       = h.PATIENT_NO  " _
                  & "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = h.HSP_HISTORY_NO  " _
                  & "      LEFT JOIN LORRIRIA_CH AS c  " _
                  & "   ON h.PATIENT_NO                     = c.PATIENT_NO  " _
                  & "  AND h.HSP_HISTORY_NO                 = c.HSP_HISTORY_NO " _
                  & " WHERE MTW_SEARCH_WORK.HOST_NM          =@HOST_NM " _
                  & "  AND c.HSP_FLG                         =@FLG_ON" _
                , False)
          Case Else
        End Select

        ' The copy statement's parameters are rebuilt, with @FLG_ON now holding CheckOn.
        Call setParamater(db)
        .setParam("@FLG_ON", TELREMEX.clsDB.Enum_dbType.dbInt)
        ' This value matches CH rows whose selector flag is on, so LORRIRIA_HSP takes its values
        ' from the flagged row only.
        .setVal("@FLG_ON", clsConst.Enum_CheckBox_Flg.CheckOn)
        .execNonQuery(False)

      End With

      Return True

    Catch ex As Exception
      Throw
    End Try
  End Function

  ''' <summary>
  ''' 共通パラメータセット
  ''' </summary>
  ''' <param name="db"></param>
  ''' <remarks></remarks>
  Private Sub setParamater(ByVal db As clsDB)
    ' Adds the three parameters that every statement in this form references. Each update method
    ' calls it after setSQL and before binding its own parameters.
    Const CST_PROCNAME As String = "setParamater"
    log(logLevel.DBG, CST_PROCNAME, "共通パラメータセット START")

    Try
      With db
        '共通パラメータセット
        .setParam("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        ' Every statement filters MTW_SEARCH_WORK by this host name, so work rows from other hosts
        ' are never touched.
        .setVal("@HOST_NM", clsConst.CST_HOST_NM)
        .setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        ' The login id is recorded as LASTUPDUSER_CD on every updated or inserted row.
        .setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId())
        .setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
        ' Date.Now is read on each call, so every statement gets the time at which its parameters
        ' were bound.
        .setVal("@LASTUPD_DT", Date.Now)

      End With
    Catch ex As Exception
      Throw
    End Try
  End Sub

  ''' <summary>
  ''' データ更新処理
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Private Function UpdProc(ByVal db As clsDB) As Boolean
    ' Runs each ticked item's update in the fixed order registration status, finished date,
    ' statistics exclusion, BYOREKI_NO, doctor, referral source, referral target, readmission, and
    ' same-disease readmission. Each item has its own begin and commit, so items that have already
    ' finished stay committed if a later one fails.
    Const CST_PROCNAME As String = "UpdProc"
    log(logLevel.DBG, CST_PROCNAME, "データ更新処理 START")

    ' Nine flags, indexed 0 to 8. Each index is matched to an update method by the Select Case in
    ' the loop below.
    Dim typeList(8) As Boolean  '対象項目のテーブルへの反映フラグ

    Dim flg As Boolean
    Dim strFaild As String = Nothing
    ' Both environment values are held as strings and converted with CInt before use.
    Dim byorekiBPoint As String = Nothing
    Dim byorekiCount As String = Nothing

    ' Checkbox states are copied into typeList first, so the loop reads a fixed snapshot of the
    ' choices.
    Try
      'テーブル更新対象の決定
      typeList(0) = chk001MSR050F030.Checked  '登録状況
      typeList(1) = chk004MSR050F030.Checked  '登録完了日
      typeList(2) = chk010MSR050F030.Checked  '統計対象外
      typeList(3) = chk012MSR050F030.Checked  '病歴番号再設定
      typeList(4) = chk013MSR050F030.Checked  '医師追加
      typeList(5) = chk018MSR050F030.Checked  '紹介元医療機関
      typeList(6) = chk021MSR050F030.Checked  '紹介先医療機関
      typeList(7) = chk024MSR050F030.Checked  '再入院
      typeList(8) = chk026MSR050F030.Checked  '同一疾病自院再入院


      '病歴番号再設定項目取得
      byorekiBPoint = ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00132)  '開始桁数
      ' The BYOREKI_NO start and length are read once, before the loop, and passed to
      ' updByorekiData only when both are positive.
      byorekiCount = ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00133)  '桁数

      '計画されたテーブル更新処理実施
      For i As Integer = 0 To typeList.Length - 1

        ' The failure label is cleared for each item, so an error message names only the item that
        ' was running.
        strFaild = Nothing
        ' Unticked items open no transaction and run no statement.
        If typeList(i) = True Then
          ' A new transaction is begun for each ticked item, so that item's statements commit or
          ' roll back together.
          db.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)
          ' The index decides the method. For example, with items 0 and 7 ticked, registration
          ' status runs and commits, and then readmission runs in a second transaction.
          Select Case i
            Case 0
              '登録状況
              strFaild = "登録状況を処理中、更新"
              flg = updRegStatusData(db)

            Case 1
              '登録完了日
              strFaild = "登録完了日を処理中、更新"
              flg = updRegFinishedDTData(db)

            Case 2
              '統計対象外
              strFaild = "統計対象外を処理中、更新"
              flg = updExcStData(db)

            Case 3
              '病歴番号再設定
              If CInt(byorekiBPoint) > 0 AndAlso byorekiBPoint IsNot Nothing AndAlso CInt(byorekiCount) > 0 Then
                strFaild = "病歴番号再設定を処理中、更新"
                flg = updByorekiData(db, byorekiBPoint, byorekiCount)
              End If
            Case 4
              '医師追加
              strFaild = "医師追加を処理中、更新"
              flg = UpdDoctorData(db)

            Case 5
              '紹介元医療機関
              strFaild = "紹介元医療機関を処理中、更新"
              flg = updHspIntData(db)

            Case 6
              '紹介先医療機関
              strFaild = "紹介先医療機関を処理中、更新"
              flg = updHspRefData(db)

            Case 7
              '再入院
              strFaild = "再入院を処理中、更新"
              flg = updReadmissionData(db)

            Case 8
              '同一疾病自院再入院
              strFaild = "同一疾病自院再入院を処理中、更新"
              flg = UpdSameDiseaseData(db)

            Case Else
              flg = False
          End Select

          ' Every update method returns True when its statements finish, so the normal path
          ' commits. Errors arrive as exceptions instead.
          If flg Then
            db.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False) 'コミット
          Else
            db.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False) 'ロールバック
          End If
        End If
      Next
      Return True

    Catch ex As SqlClient.SqlException
      ' An SQL error rolls back only the current item's transaction. Items processed earlier in
      ' the loop remain committed.
      If db.statTran() Then db.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
      ErrorProc(ex, False)
      ' The message combines the failing item's label with the database error text, and the method
      ' returns False, so RunProc shows no success message.
      Call showMsg("E0013",
                    New String() {strFaild, ex.Message})
      Return False
    Catch ex As Exception
      ' Non-SQL exceptions are rethrown to RunProc. The Finally block still rolls back any open
      ' transaction first.
      Throw
    Finally
      '例外発生時、ロールバックを行う
      If db.statTran() Then
        ' This rolls back only when a transaction is still open after an exception, leaving
        ' committed items untouched.
        db.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False) 'ロールバック
      End If
      typeList = Nothing
    End Try
  End Function

  ''' <summary>
  ''' 実行処理
  ''' </summary>
  ''' <remarks></remarks>
  Protected Overrides Sub RunProc()
    ' Runs the whole update: validate, confirm, load the work table, and then apply. It stops
    ' silently if validation fails or the user does not answer Yes.
    log(logLevel.DBG, CST_RUNPROC_NAME, "実行処理 START")

    ' Holds the grid row indices returned by chkStartStatus. These choose which rows setWorkData
    ' copies to the work table.
    Dim selIdxList As ArrayList = Nothing

    Try
      '入力チェック
      If ChkData() = False Then Return

      '更新確認メッセージ表示
      If confMsg("Q0005", New String() {"更新", Nothing}) <> MsgBoxResult.Yes Then
        Exit Sub
      End If

      ' The same connection is used for loading the work table and for every update, so UpdProc's
      ' statements see the rows setWorkData just wrote.
      Using db As New clsDB(clsSysMst.ctlConfigData, False)

        '開始処理チェック及び選択された行インデックス取得
        selIdxList = chkStartStatus(clsMSRCOMMON.getUpdPatient(pDgvList).ToArray, String.Empty, "処理中")

        '処理対象データを抽出し、ワークテーブルに格納
        If clsMSRCOMMON.setWorkData(db, pDgvList, selIdxList, clsMSRCOMMON.ENUM_SEARCH_WORK_KEY.AUTO) Then

          '更新
          If UpdProc(db) AndAlso getErrCount() = 0 Then
            ' The success message needs both a True result from UpdProc and an empty error list.
            ' An SQL failure makes UpdProc return False, which suppresses it.
            Call showMsg("I0006", (New String() {"更新", Nothing}))
          End If

        End If

        '後処理チェック
        If getErrCount() > 0 Then
          ' Errors collected during the run, for example by chkStartStatus or setWorkData, are
          ' shown through the error form after the updates.
          nextErrForm(CST_RUNPROC_NAME)
        End If
      End Using
    Catch ex As Exception
      Throw
    End Try
  End Sub

End Class
