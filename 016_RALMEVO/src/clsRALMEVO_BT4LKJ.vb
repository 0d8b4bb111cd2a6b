''' <summary>
''' Per-row steps for the patient admission and discharge CSV. It maps a 23-column row, checks it,
''' adds or updates QUAVOTEC_BASICINFO and XTM_SUBJECT_CONSULTATION, adds an LTI_MNGITEMINFO item from a
''' definition master row, and writes a LTT_IMP_LOG_BASIC record.
''' </summary>
Public Class clsRALMEVO_BT4LKJ

    Inherits RALMEVO.clsRALMEVO_BT4


    ''' <summary>業務名(表示名)</summary>
    Public Const CST_PRD_NM As String = "ｼｽﾃﾑ連携"
    ''' <summary>機能名</summary>
    Public Const CST_FNC_NM As String = "ｼｽﾃﾑ連携  貸出管理"

    ''' <summary>
    ''' CSVファイル数
    ''' </summary>
    Private Enum ENUM_CSV_CNT
        ''' <summary>
        ''' Number of fields a data record must have: runProc compares the field count from
        ''' ReadFields against this value, and setV4Cls reads indexes 0 through 22. For example, a
        ''' record with 22 or 24 fields is not mapped and is logged with E0026.
        ''' </summary>
        V4 = 23
    End Enum

    ''' <summary>
    ''' Paths handed in by the caller; runProc opens only the entry at Index.
    ''' </summary>
    Private csvFileNames() As String

    ''' <summary>
    ''' Handed to the clsThread created in runProc, which carries the per-item counts back to the
    ''' caller.
    ''' </summary>
    Private cliLendInfo As clsLendInfo

    ''' <summary>
    ''' ログを書き込むためのindexを持つ
    ''' </summary>
    Private Index As Integer    '検索ファイルの対象のIndex

    ''' <summary>
    ''' 【患者入退院歴から】ログ保存用
    ''' </summary>
    Private dtLTM_MNGITEM_DEFINITION_HSP As DataTable

    ''' <summary>
    ''' Created once at the start of runProc and given to every clsLTM_MNGITEM_DEFINITION built in
    ''' setData, so all rows of one run share the same instance. setData relies on runProc having
    ''' assigned it first.
    ''' </summary>
    Private cliLTM_MNGITEMMNGSTATUS As BRIVIVEL.clsLTM_MNGITEMMNGSTATUS

    ''' <summary>
    ''' Same lifetime and sharing as the status object above: assigned once in runProc and passed
    ''' into each setData call.
    ''' </summary>
    Private cliLTM_MNGITEMKEEPLCT As BRIVIVEL.clsLTM_MNGITEMKEEPLCT


    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New(ByVal cliRALMEVO030F010 As RALMEVO030F010, ByVal csvFileNames() As String, ByVal cliLI As clsLendInfo, ByVal pIdx As Integer, ByVal pdtLTM_MNGITEM_DEFINITION_HSP As DataTable)

        ' The form is passed to the base class. The methods below read cliRALMEVO030F010._userID
        ' for the user columns and the definition helper.
        MyBase.New(cliRALMEVO030F010)

        ' Stored for runProc, which opens only csvFileNames(Index).
        Me.csvFileNames = csvFileNames  'CSVファイルリストを取得
        cliLendInfo = cliLI
        Index = pIdx
        ' The row order of this table is the index shared by setData (iIdx), the SELECTED filter
        ' in runProc and the count arrays in the returned clsThread.
        dtLTM_MNGITEM_DEFINITION_HSP = pdtLTM_MNGITEM_DEFINITION_HSP

    End Sub

#Region "ＤＢ登録関連"
    ''' <param name="pDb">Database Object</param>
    ''' <returns>登録結果</returns>
    Private Function setData(ByVal pDb As TELREMEX.clsDB _
                                     , ByVal iIdx As Integer _
                                     , ByVal cliOneCsvData As clsRALMEVO_LTT_IMP_LOG_BASIC _
                                     , ByVal cliLOG_PATIENT_NM As clsRALMEVO_MTT_IMP_LOG_PATIENT_NM) As Boolean

        ' Debug trace at entry. The message text is only a log label.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name _
                                                , CST_PRD_NM, CST_FNC_NM, "更新(入院・退院　重複なし)データ種別 Start")

        ' Becomes True when a flagged definition item maps to a CSV field that is empty. That is
        ' the only case in which the patient row is read from QUAVOTEC_BASICINFO.
        Dim wFlg As Boolean
        ' Loop variable for the items the definition helper exposes through LTI_MngItem.
        Dim wItems As BRIVIVEL.clsItems
        Dim mngItemInfoData As BRIVIVEL.datLTI_MNGITEMINFO_IMP
        Dim dtPatient As DataTable
        ' Both start as Nothing so the Finally block and the later Is Nothing checks see a defined
        ' value even if the helper throws early.
        dtPatient = Nothing
        mngItemInfoData = Nothing
        Dim pRow As DataRow
        Dim pItemValue As String = String.Empty

        Try
            '更新対象明細一括作成マスタ情報取得
            Using cls As New BRIVIVEL.clsLTM_MNGITEM_DEFINITION(cliRALMEVO030F010._userID)

                '明細管理項目取得
                Dim data As New Hashtable
                ' Only these three CSV values reach the definition helper through CSVFILEREC. The
                ' other CSV fields are read later, by name, through GetCsvItemName_basic and the
                ' indexer on cliOneCsvData.
                data.Add("DATA_TYPE", cliOneCsvData.DATA_TYPE)
                data.Add("LASTDEPT_CD", cliOneCsvData.LASTDEPT_CD)
                data.Add("LASTHSPVST_DT", cliOneCsvData.LASTHSPVST_DT)
                ' The record and both shared master objects are assigned before the loop, because
                ' the item calls below run against this helper's state.
                cls.CSVFILEREC = data
                cls.CLS_MNGITEMMNGSTATUS = cliLTM_MNGITEMMNGSTATUS
                cls.CLS_MNGITEMKEEPLCT = cliLTM_MNGITEMKEEPLCT
                ' Row iIdx of the selected-definition table is the item being created. The same
                ' index picks the counters in runProc.
                cls.MNGITEM_DEFINITION = dtLTM_MNGITEM_DEFINITION_HSP.Rows(iIdx)
                wFlg = False

                pRow = dtLTM_MNGITEM_DEFINITION_HSP.Rows(iIdx)
                ' Checks each item the definition declares. CurrentItems is set first so that the
                ' helper's per-item calls act on the current item.
                For Each wItems In cls.LTI_MngItem
                    cls.CurrentItems = wItems

                    ' An item takes part only when it names a flag column and that column in the
                    ' definition row compares equal to 1. VB converts the text for this
                    ' comparison, so "1" matches.
                    If wItems.DefFlagName IsNot Nothing AndAlso pRow(wItems.DefFlagName).ToString = 1 Then


                        '×　入力する項目の場合
                        ''「明細一般情報」の場合

                        'CSVレイアウトにない項目を取得する
                        pItemValue = cls.GetCsvItemName_basic(wItems.ItemName)
                        ' Nothing means the item has no CSV counterpart, so it is skipped. An
                        ' empty string means a counterpart exists but the definition's value is
                        ' not usable, and the row is rejected below.
                        If pItemValue IsNot Nothing Then
                            If pItemValue = String.Empty Then
                                ' Flag "9" falls into the Case Else branch of runProc, so the row
                                ' is counted in aryErrorCount and logged with MODULE_CD set.
                                cliOneCsvData.ERR_FLG = "9"
                                cliOneCsvData.ERR_CD = "E0016"
                                ' The message names the definition row's MNGITEM_NM and the item's
                                ' display name, so the log shows which master setting is wrong.
                                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD _
                                                                                     , {"明細一括作成マスタ(" & dtLTM_MNGITEM_DEFINITION_HSP.Rows(iIdx).Item("MNGITEM_NM").ToString & ")の" & wItems.JItemName & "は正しい値が", Nothing})

                                ' Returns before any transaction starts, so nothing has been
                                ' written for this item.
                                Return False
                            End If
                            ' The record is indexed by the field name the helper returned. The
                            ' first empty field found is enough to require the patient lookup, so
                            ' the loop stops there.
                            If String.IsNullOrEmpty(cliOneCsvData(pItemValue)) Then
                                wFlg = True
                                Exit For
                            End If

                        End If

                    End If
                Next

                ' Reset so that a value from an earlier path cannot reach the branch below.
                dtPatient = Nothing
                ' The patient is read from QUAVOTEC_BASICINFO only when a flagged CSV value was empty.
                ' Otherwise dtPatient stays Nothing and the item is built from the CSV and
                ' definition row alone.
                If wFlg = True Then
                    '　名称設定ありの場合、必須CSV項目か？　⇒　なら入力必須。
                    dtPatient = getPatient(pDb, cliOneCsvData.PATIENT_NO)
                End If

                ' Collects the error state reported by getMngItemInfo_FromDefinition_basic. Its
                ' ERR_FLG is compared with cstERR_FLG_CORRECT right after the call.
                Dim cliError As New BRIVIVEL.clsError
                ' The two calls differ only in the patient argument. Nothing is passed when no
                ' lookup was needed or when the patient number had no row, and Rows(0) is passed
                ' when the lookup found a row.
                If dtPatient Is Nothing OrElse dtPatient.Rows.Count <= 0 Then
                    mngItemInfoData = cls.getMngItemInfo_FromDefinition_basic(TELREMEX.clsConst.Enum_MngItemStat_Fix3.Imp _
                                                                                            , TELREMEX.clsConst.Enum_MngItemKeepLct_Fix2.Imp _
                                                                                            , cliOneCsvData.PATIENT_NO _
                                                                                            , dtLTM_MNGITEM_DEFINITION_HSP.Rows(iIdx) _
                                                                                            , Nothing _
                                                                                            , cliError)
                Else
                    ' Only the first row is used, because the lookup filters on PATIENT_NO alone.
                    mngItemInfoData = cls.getMngItemInfo_FromDefinition_basic(TELREMEX.clsConst.Enum_MngItemStat_Fix3.Imp _
                                                                                            , TELREMEX.clsConst.Enum_MngItemKeepLct_Fix2.Imp _
                                                                                            , cliOneCsvData.PATIENT_NO _
                                                                                            , dtLTM_MNGITEM_DEFINITION_HSP.Rows(iIdx) _
                                                                                            , dtPatient.Rows(0) _
                                                                                            , cliError)


                End If

                ' A missing result or a non-correct flag copies the helper's flag, code and
                ' message onto the record. runProc then counts and logs the row under that flag.
                If mngItemInfoData Is Nothing OrElse cliError.ERR_FLG <> cstERR_FLG_CORRECT Then
                    cliOneCsvData.ERR_FLG = cliError.ERR_FLG
                    cliOneCsvData.ERR_CD = cliError.ERR_CD
                    cliOneCsvData.MESSAGE = cliError.MESSAGE
                    Return False
                End If

                ' From here on only mngItemInfoData is needed. The definition row reference is
                ' dropped.
                pRow = Nothing
                '明細管理項目の既存チェック
                If existMngItemInfo(pDb, mngItemInfoData.PATIENT_NO, mngItemInfoData.MNGITEM_CD, mngItemInfoData.DIV1_CD, mngItemInfoData.DIV2_CD) Then
                    '既に存在する場合、　エラー
                    cliOneCsvData.ERR_FLG = "2"
                    ' Flag "2" with W0001 means the item already exists for this patient. runProc
                    ' counts it in arySlightCount, not as an error.
                    cliOneCsvData.ERR_CD = "W0001"
                    ' W0001 takes no message arguments, so an empty array is passed.
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, {})
                    Return False
                End If

                ' Every check that can reject the row runs before ctlTran(Begin). A rejected row
                ' returns without reaching the insert.
                pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)

                'DB明細管理項目レコード追加
                pDb.setSQL(" INSERT INTO LTI_MNGITEMINFO (" _
                           & " PATIENT_NO" _
                           & ", MNGITEM_CD" _
                           & ", SERIAL_NO" _
                           & ", BYOREKI_NO" _
                           & ", DIV1_CD" _
                           & ", DIV2_CD" _
                           & ", FIRSTRECEIVING_DT" _
                           & ", LASTRECEIVING_DT" _
                           & ", RECIPIENT_CD" _
                           & ", KEEPLCT_CD" _
                           & ", MNGSTATUS_CD" _
                           & ", REMARKS" _
                           & ", DATE1" _
                           & ", DATE2" _
                           & ", DOCTOR_CD" _
                           & ", MNGITEMCMB1" _
                           & ", MNGITEMCMB2" _
                           & ", MNGITEMTEXT1" _
                           & ", MNGITEMTEXT2" _
                           & ", MNGITEMCHK1" _
                           & ", MNGITEMCHK2" _
                           & ", MNGITEMCHK3" _
                           & ", MNGITEMCHK4" _
                           & ", VOLUMEKEY" _
                           & ", PERM_PRESERV_FLG" _
                           & ", LASTUPDUSER_CD" _
                           & ", LASTUPD_DT" _
                           & ") VALUES (" _
                           & "@PATIENT_NO" _
                           & ",@MNGITEM_CD" _
                           & ",(  SELECT ISNULL(MAX(SERIAL_NO) + 1, 1) AS SERIAL_NO " _
                           & "  FROM LTI_MNGITEMINFO " _
                           & " WHERE PATIENT_NO = @PATIENT_NO " _
                           & "AND MNGITEM_CD = @MNGITEM_CD)" _
                           & ",@BYOREKI_NO" _
                           & ",@DIV1_CD" _
                           & ",@DIV2_CD" _
                           & ",@FIRSTRECEIVING_DT" _
                           & ",@LASTRECEIVING_DT" _
                           & ",@RECIPIENT_CD" _
                           & ",@KEEPLCT_CD" _
                           & ",@MNGSTATUS_CD" _
                           & ",@REMARKS" _
                           & ",@DATE1" _
                           & ",@DATE2" _
                           & ",@DOCTOR_CD" _
                           & ",@MNGITEMCMB1" _
                           & ",@MNGITEMCMB2" _
                           & ",@MNGITEMTEXT1" _
                           & ",@MNGITEMTEXT2" _
                           & ",@MNGITEMCHK1" _
                           & ",@MNGITEMCHK2" _
                           & ",@MNGITEMCHK3" _
                           & ",@MNGITEMCHK4" _
                           & ",@VOLUMEKEY" _
                           & ",@PERM_PRESERV_FLG" _
                           & ",@LASTUPDUSER_CD" _
                           & ",@LASTUPD_DT" _
                           & ")", False)
                ' SERIAL_NO in the statement above is not a parameter. The subquery computes
                ' MAX(SERIAL_NO)+1 over the rows with the same PATIENT_NO and MNGITEM_CD, or 1
                ' when there are none. For example, existing serials 1 and 3 give 4.
                pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' Each placeholder in the VALUES list is declared here before its value is set
                ' below. @PATIENT_NO and @MNGITEM_CD are also used inside the SERIAL_NO subquery.
                pDb.setParam("@MNGITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@BYOREKI_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@DIV1_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@DIV2_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@FIRSTRECEIVING_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@LASTRECEIVING_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@RECIPIENT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@KEEPLCT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@MNGSTATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@REMARKS", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@DATE1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@DATE2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@DOCTOR_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@MNGITEMCMB1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@MNGITEMCMB2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@MNGITEMTEXT1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@MNGITEMTEXT2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@MNGITEMCHK1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@MNGITEMCHK2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@MNGITEMCHK3", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@MNGITEMCHK4", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@VOLUMEKEY", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@PERM_PRESERV_FLG", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)


                'DB値設定
                pDb.setVal("@PATIENT_NO", mngItemInfoData.PATIENT_NO)
                ' Every value except the two audit columns comes from the object built from the
                ' definition row, and from the patient row when one was read.
                pDb.setVal("@MNGITEM_CD", mngItemInfoData.MNGITEM_CD)
                ' BYOREKI_NO, DIV1_CD and DIV2_CD come from the built object. The DIV codes are
                ' the same values the existence check above filtered on.
                pDb.setVal("@BYOREKI_NO", mngItemInfoData.BYOREKI_NO)
                pDb.setVal("@DIV1_CD", mngItemInfoData.DIV1_CD)
                pDb.setVal("@DIV2_CD", mngItemInfoData.DIV2_CD)
                pDb.setVal("@FIRSTRECEIVING_DT", mngItemInfoData.FIRSTRECEIVING_DT)
                pDb.setVal("@LASTRECEIVING_DT", mngItemInfoData.LASTRECEIVING_DT)
                pDb.setVal("@RECIPIENT_CD", mngItemInfoData.RECIPIENT_CD)
                pDb.setVal("@KEEPLCT_CD", mngItemInfoData.KEEPLCT_CD)
                ' The status and keep-location codes were produced by the helper from the Imp
                ' members of Enum_MngItemStat_Fix3 and Enum_MngItemKeepLct_Fix2, through the
                ' shared master objects.
                pDb.setVal("@MNGSTATUS_CD", mngItemInfoData.MNGSTATUS_CD)
                pDb.setVal("@REMARKS", mngItemInfoData.REMARKS)
                pDb.setVal("@DATE1", mngItemInfoData.DATE1)
                pDb.setVal("@DATE2", mngItemInfoData.DATE2)
                pDb.setVal("@DOCTOR_CD", mngItemInfoData.DOCTOR_CD)
                pDb.setVal("@MNGITEMCMB1", mngItemInfoData.MNGITEMCMB1)
                pDb.setVal("@MNGITEMCMB2", mngItemInfoData.MNGITEMCMB2)
                pDb.setVal("@MNGITEMTEXT1", mngItemInfoData.MNGITEMTEXT1)
                pDb.setVal("@MNGITEMTEXT2", mngItemInfoData.MNGITEMTEXT2)
                pDb.setVal("@MNGITEMCHK1", mngItemInfoData.MNGITEMCHK1)
                pDb.setVal("@MNGITEMCHK2", mngItemInfoData.MNGITEMCHK2)
                pDb.setVal("@MNGITEMCHK3", mngItemInfoData.MNGITEMCHK3)
                pDb.setVal("@MNGITEMCHK4", mngItemInfoData.MNGITEMCHK4)
                pDb.setVal("@VOLUMEKEY", mngItemInfoData.VOLUMEKEY)
                pDb.setVal("@PERM_PRESERV_FLG", mngItemInfoData.PERM_PRESERV_FLG)
                ' The audit user is the form's user ID for every item row, whatever the CSV
                ' contains.
                pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO030F010._userID)
                ' Taken from the local clock at the moment of insert.
                pDb.setVal("@LASTUPD_DT", Date.Now)

                ' Runs the single INSERT. The Commit on the next line ends the transaction begun
                ' just before the statement was set.
                pDb.execNonQuery(False)

                ' Commits only this item's insert. The basic-info transaction in runProc has
                ' already been committed before setData is called.
                pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)

            End Using

            ' True is returned only after the insert and ctlTran(Commit). Every False path has first
            ' filled ERR_FLG, ERR_CD and MESSAGE on cliOneCsvData.
            Return True

        Catch ex As Exception
            ' Rethrows with the original stack. runProc does not catch exceptions from setData, so
            ' an exception here ends the whole run.
            Throw

        Finally
            ' Clears the local reference on every exit path, including the early False returns.
            dtPatient = Nothing

        End Try

    End Function

#End Region


#Region "ＤＢ保存　基本情報関連"

    ''' <summary>
    ''' Loads the stored QUAVOTEC_BASICINFO row for the record's PATIENT_NO into the ByRef object,
    ''' one column per property as text. When no row exists, the object is left as the caller passed
    ''' it. runProc calls this twice: once to keep a snapshot of the stored values, and once to fill
    ''' the object that setBasicInfo overwrites and saves. Because of the second call, columns that
    ''' the CSV does not supply keep their stored values on update.
    ''' </summary>
    Private Sub getBasicInfo(ByVal pDb As TELREMEX.clsDB _
                             , ByVal cliOneCsvData As clsRALMEVO_LTT_IMP_LOG_BASIC _
                             , ByRef cliBasicInfo_DB As clsRALMEVO_QUAVOTEC_BASICINFO)

        ' Declared outside the Try so the Finally block can always reset it.
        Dim dtBasicInfo As DataTable = Nothing

        Try

            dtBasicInfo = New DataTable

            ' The query selects the same column list that is copied into the object below,
            ' filtered by patient number alone.
            pDb.setSQLDa( _
                "SELECT PATIENT_NO, " & _
                "PATIENT_NM, " & _
                "PATIENT_KNM, " & _
                "PREVIOUS1_NM, " & _
                "PREVIOUS1_KNM, " & _
                "PREVIOUS2_NM, " & _
                "PREVIOUS2_KNM, " & _
                "GENDER_CD, " & _
                "BIRTH_DT, " & _
                "BLOODTYPE_CD, " & _
                "RH_CD, " & _
                "BLOOD_TRAN_CHK, " & _
                "RELATION_PATIENT_NO, " & _
                "SMOKING_CHK, " & _
                "SMOKING_START_AGE, " & _
                "SMOKING_END_AGE, " & _
                "SMOKING_COUNT, " & _
                "SMOKING_AGE, " & _
                "DRINKING_CHK, " & _
                "PREGNANCY_CHK, " & _
                "PREGNANCY_COUNT, " & _
                "CB_CHK, " & _
                "CB_COUNT, " & _
                "MENARCHE_AGE, " & _
                "MENOPAUSE_AGE, " & _
                "REMARKS, " & _
                "FIRSTHSPVST_DT, " & _
                "LASTHSPVST_DT, " & _
                "LASTDEPT_CD, " & _
                "LASTLEFTHSP_DT, " & _
                "NATIONALITY_CD, " & _
                "DOMICILE_ADDRESS_CD, " & _
                "DOMICILE_ADDRESS, " & _
                "CONTACT_PATIENT_NM, " & _
                "CONTACT_RELATION, " & _
                "CONTACT_ZIP_CD, " & _
                "CONTACT_TELNUMBER, " & _
                "CONTACT_ADDRESS " & _
                "FROM QUAVOTEC_BASICINFO " & _
                "WHERE PATIENT_NO = @PATIENT_NO" _
                , False)
            ' Declares the single parameter before its value is set. This is the order used by the
            ' other queries in this class.
            pDb.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            pDb.setValDa("@PATIENT_NO", cliOneCsvData.PATIENT_NO)

            ' Fills dtBasicInfo with at most the rows matching this one patient number.
            pDb.execQueryDa(dtBasicInfo)

            ' With no stored patient the method returns without touching the object. setBasicInfo
            ' reads the snapshot's empty PATIENT_NO as "insert".
            If dtBasicInfo Is Nothing OrElse dtBasicInfo.Rows.Count <= 0 Then
                Exit Sub
            End If

            ' DBNull.ToString returns an empty string, so NULL columns reach the object as "".
            cliBasicInfo_DB.PATIENT_NO = dtBasicInfo.Rows(0)("PATIENT_NO").ToString
            cliBasicInfo_DB.PATIENT_NM = dtBasicInfo.Rows(0)("PATIENT_NM").ToString
            cliBasicInfo_DB.PATIENT_KNM = dtBasicInfo.Rows(0)("PATIENT_KNM").ToString
            cliBasicInfo_DB.PREVIOUS1_NM = dtBasicInfo.Rows(0)("PREVIOUS1_NM").ToString
            cliBasicInfo_DB.PREVIOUS1_KNM = dtBasicInfo.Rows(0)("PREVIOUS1_KNM").ToString
            cliBasicInfo_DB.PREVIOUS2_NM = dtBasicInfo.Rows(0)("PREVIOUS2_NM").ToString
            cliBasicInfo_DB.PREVIOUS2_KNM = dtBasicInfo.Rows(0)("PREVIOUS2_KNM").ToString
            cliBasicInfo_DB.GENDER_CD = dtBasicInfo.Rows(0)("GENDER_CD").ToString
            ' BIRTH_DT is kept as text here. setBasicInfo compares it with the CSV value through
            ' dateCompare, not as a string.
            cliBasicInfo_DB.BIRTH_DT = dtBasicInfo.Rows(0)("BIRTH_DT").ToString
            cliBasicInfo_DB.BLOODTYPE_CD = dtBasicInfo.Rows(0)("BLOODTYPE_CD").ToString
            cliBasicInfo_DB.RH_CD = dtBasicInfo.Rows(0)("RH_CD").ToString
            cliBasicInfo_DB.BLOOD_TRAN_CHK = dtBasicInfo.Rows(0)("BLOOD_TRAN_CHK").ToString
            cliBasicInfo_DB.RELATION_PATIENT_NO = dtBasicInfo.Rows(0)("RELATION_PATIENT_NO").ToString
            cliBasicInfo_DB.SMOKING_CHK = dtBasicInfo.Rows(0)("SMOKING_CHK").ToString
            cliBasicInfo_DB.SMOKING_START_AGE = dtBasicInfo.Rows(0)("SMOKING_START_AGE").ToString
            cliBasicInfo_DB.SMOKING_END_AGE = dtBasicInfo.Rows(0)("SMOKING_END_AGE").ToString
            cliBasicInfo_DB.SMOKING_COUNT = dtBasicInfo.Rows(0)("SMOKING_COUNT").ToString
            cliBasicInfo_DB.SMOKING_AGE = dtBasicInfo.Rows(0)("SMOKING_AGE").ToString
            cliBasicInfo_DB.DRINKING_CHK = dtBasicInfo.Rows(0)("DRINKING_CHK").ToString
            cliBasicInfo_DB.PREGNANCY_CHK = dtBasicInfo.Rows(0)("PREGNANCY_CHK").ToString
            cliBasicInfo_DB.PREGNANCY_COUNT = dtBasicInfo.Rows(0)("PREGNANCY_COUNT").ToString
            cliBasicInfo_DB.CB_CHK = dtBasicInfo.Rows(0)("CB_CHK").ToString
            cliBasicInfo_DB.CB_COUNT = dtBasicInfo.Rows(0)("CB_COUNT").ToString
            cliBasicInfo_DB.MENARCHE_AGE = dtBasicInfo.Rows(0)("MENARCHE_AGE").ToString
            cliBasicInfo_DB.MENOPAUSE_AGE = dtBasicInfo.Rows(0)("MENOPAUSE_AGE").ToString
            cliBasicInfo_DB.REMARKS = dtBasicInfo.Rows(0)("REMARKS").ToString
            cliBasicInfo_DB.FIRSTHSPVST_DT = dtBasicInfo.Rows(0)("FIRSTHSPVST_DT").ToString
            cliBasicInfo_DB.LASTHSPVST_DT = dtBasicInfo.Rows(0)("LASTHSPVST_DT").ToString
            cliBasicInfo_DB.LASTDEPT_CD = dtBasicInfo.Rows(0)("LASTDEPT_CD").ToString
            cliBasicInfo_DB.LASTLEFTHSP_DT = dtBasicInfo.Rows(0)("LASTLEFTHSP_DT").ToString
            cliBasicInfo_DB.NATIONALITY_CD = dtBasicInfo.Rows(0)("NATIONALITY_CD").ToString
            cliBasicInfo_DB.DOMICILE_ADDRESS_CD = dtBasicInfo.Rows(0)("DOMICILE_ADDRESS_CD").ToString
            cliBasicInfo_DB.DOMICILE_ADDRESS = dtBasicInfo.Rows(0)("DOMICILE_ADDRESS").ToString
            cliBasicInfo_DB.CONTACT_PATIENT_NM = dtBasicInfo.Rows(0)("CONTACT_PATIENT_NM").ToString
            cliBasicInfo_DB.CONTACT_RELATION = dtBasicInfo.Rows(0)("CONTACT_RELATION").ToString
            cliBasicInfo_DB.CONTACT_ZIP_CD = dtBasicInfo.Rows(0)("CONTACT_ZIP_CD").ToString
            cliBasicInfo_DB.CONTACT_TELNUMBER = dtBasicInfo.Rows(0)("CONTACT_TELNUMBER").ToString
            cliBasicInfo_DB.CONTACT_ADDRESS = dtBasicInfo.Rows(0)("CONTACT_ADDRESS").ToString

        Catch ex As Exception
            ' Rethrows unchanged. runProc calls this before its transaction begins.
            Throw
        Finally
            ' Releases the table reference on every path.
            dtBasicInfo = Nothing
        End Try

    End Sub


    ''' <summary>
    ''' Inserts or updates QUAVOTEC_BASICINFO from one CSV row. Only number, name, kana, gender, birth
    ''' date and last discharge date come from the CSV. A changed birth date also runs
    ''' UpdProc_BirthDt before the row is written, using Date.Parse on the CSV text, so BIRTH_DT
    ''' must parse. chkCsv checks column 5 as a date.
    ''' </summary>
    Private Sub setBasicInfo(ByVal pDb As TELREMEX.clsDB _
                             , ByVal cliOneCsvData As clsRALMEVO_LTT_IMP_LOG_BASIC _
                             , ByVal cliLOG_PATIENT_NM As clsRALMEVO_MTT_IMP_LOG_PATIENT_NM _
                             , ByVal cliBasicInfo_DB As clsRALMEVO_QUAVOTEC_BASICINFO _
                             , ByVal cliBasicInfo As clsRALMEVO_QUAVOTEC_BASICINFO)

        ' Debug trace at entry.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name _
                                                , CST_PRD_NM, CST_FNC_NM, "基本情報登録 Start")

        ' Any exception is rethrown. runProc's Catch rolls back the open transaction and rethrows.
        Try

            '------------------------------------------------------------------------------------------------------
            ' 基本情報を登録する
            '------------------------------------------------------------------------------------------------------
            cliBasicInfo.PATIENT_NO = cliOneCsvData.PATIENT_NO

            ' Only these fields are overwritten from the CSV. Every other column keeps the value
            ' getBasicInfo loaded into this object, so an update rewrites them unchanged.
            cliBasicInfo.PATIENT_NM = cliOneCsvData.PATIENT_NM
            cliBasicInfo.PATIENT_KNM = cliOneCsvData.PATIENT_KNM
            cliBasicInfo.GENDER_CD = cliOneCsvData.GENDER_CD
            cliBasicInfo.BIRTH_DT = cliOneCsvData.BIRTH_DT
            ' The CSV's last discharge date always replaces the stored one, including when the CSV
            ' field is empty.
            cliBasicInfo.LASTLEFTHSP_DT = cliOneCsvData.LASTLEFTHSP_DT

            ' The snapshot's PATIENT_NO is filled only when getBasicInfo found a stored row, so an
            ' empty value selects the insert path.
            If String.IsNullOrEmpty(cliBasicInfo_DB.PATIENT_NO) Then

                '存在無し　⇒　追加

                'ＤＢ登録(１行)
                setSqlParam_QUAVOTEC_BASICINFO(pDb, False, Enum_SqlIdx.eIns, cliBasicInfo)
            Else
                '存在　⇒　更新

                '氏名が変更されている場合、　以前の名前情報を1件目にいれ直し、　現在の患者最新氏名を氏名に設定する。
                If cliBasicInfo_DB.PATIENT_NM <> cliBasicInfo.PATIENT_NM Then

                    ' Names shift down one slot. For example, stored name A with previous names B
                    ' and C, and CSV name D, give D, then A, then B, and C drops out. Only a
                    ' change in PATIENT_NM triggers the shift. A change in the kana alone does
                    ' not.
                    cliBasicInfo.PREVIOUS1_NM = cliBasicInfo_DB.PATIENT_NM
                    cliBasicInfo.PREVIOUS1_KNM = cliBasicInfo_DB.PATIENT_KNM

                    ' The second previous slot takes the stored first previous name, so the stored
                    ' second previous name is no longer kept in QUAVOTEC_BASICINFO.
                    cliBasicInfo.PREVIOUS2_NM = cliBasicInfo_DB.PREVIOUS1_NM
                    cliBasicInfo.PREVIOUS2_KNM = cliBasicInfo_DB.PREVIOUS1_KNM

                    ' Setting PATIENT_NO here is the signal runProc checks after the commit. An
                    ' empty PATIENT_NO means no name change, so no name log row is written.
                    cliLOG_PATIENT_NM.PATIENT_NO = cliOneCsvData.PATIENT_NO
                    cliLOG_PATIENT_NM.PATIENT_NM = cliBasicInfo.PATIENT_NM
                    cliLOG_PATIENT_NM.PATIENT_KNM = cliBasicInfo.PATIENT_KNM
                    cliLOG_PATIENT_NM.PREVIOUS1_NM = cliBasicInfo.PREVIOUS1_NM
                    cliLOG_PATIENT_NM.PREVIOUS1_KNM = cliBasicInfo.PREVIOUS1_KNM
                    cliLOG_PATIENT_NM.PREVIOUS2_NM = cliBasicInfo.PREVIOUS2_NM
                    cliLOG_PATIENT_NM.PREVIOUS2_KNM = cliBasicInfo.PREVIOUS2_KNM
                    ' The DEL_ fields record the name that fell out of the second previous slot, C
                    ' in the example above.
                    cliLOG_PATIENT_NM.DEL_PATIENT_NM = cliBasicInfo_DB.PREVIOUS2_NM
                    cliLOG_PATIENT_NM.DEL_PATIENT_KNM = cliBasicInfo_DB.PREVIOUS2_KNM
                End If

                '生年月日に変更がある場合、　年齢関連の項目を更新する。
                If dateCompare(cliBasicInfo_DB.BIRTH_DT, cliBasicInfo.BIRTH_DT) <> 0 Then
                    '【患者生年月日関連連係子画面】
                    UpdProc_BirthDt(pDb, False, cliOneCsvData.PATIENT_NO, Date.Parse(cliOneCsvData.BIRTH_DT), cliOneCsvData.GENDER_CD)
                End If

                'ＤＢ登録(１行)
                setSqlParam_QUAVOTEC_BASICINFO(pDb, False, Enum_SqlIdx.eUpd, cliBasicInfo)

            End If

        Catch ex As Exception
            ' Rethrows so runProc can roll back the transaction that covers both basic info and
            ' consultation.
            Throw
        End Try
    End Sub

#End Region


#Region "ＤＢ保存　科別受診情報関連"

    ''' <summary>
    ''' Writes one XTM_SUBJECT_CONSULTATION row keyed by patient number and the CSV's last
    ''' department code. A lookup on that key chooses insert or update. The three visit dates are
    ''' always taken from the CSV, so an update replaces the stored values rather than merging with
    ''' them.
    ''' </summary>
    Private Sub setSubjectConsultation(ByVal pDb As TELREMEX.clsDB _
                                       , ByVal cliOneCsvData As clsRALMEVO_LTT_IMP_LOG_BASIC _
                                       , ByVal cliSubjectConsultation As BRIVIVEL.clsXTM_SUBJECT_CONSULTATION)

        ' Debug trace at entry.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name _
                                                , CST_PRD_NM, CST_FNC_NM, "科別受診情報登録 Start")

        Dim dt As DataTable = Nothing

        Try

            ' A fresh table per call, filled only by the existence lookup below.
            dt = New DataTable
            ' Selects the visit columns, but only the row count is used afterwards.
            pDb.setSQLDa( _
                          "SELECT PATIENT_NO, " _
                          & "DEPT_CD, " _
                          & "FIRSTHSPVST_DT, " _
                          & "SECOND_LASTHSPVST_DT, " _
                          & "FINALHSPVST_DT " _
                          & "FROM XTM_SUBJECT_CONSULTATION " _
                          & "WHERE PATIENT_NO = @PATIENT_NO " _
                          & "AND DEPT_CD = @DEPT_CD" _
                          , False _
                        )
            pDb.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParamDa("@DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            pDb.setValDa("@PATIENT_NO", cliOneCsvData.PATIENT_NO)
            ' The department code is required by chkCsv only when DATA_TYPE is "B". For other
            ' types an empty code is used as the key as it stands.
            pDb.setValDa("@DEPT_CD", cliOneCsvData.LASTDEPT_CD)

            ' Rows returned here decide between insert and update. Their column values are not
            ' read.
            pDb.execQueryDa(dt)

            ' The object is filled the same way for both paths.
            cliSubjectConsultation.PATIENT_NO = cliOneCsvData.PATIENT_NO
            cliSubjectConsultation.DEPT_CD = cliOneCsvData.LASTDEPT_CD
            cliSubjectConsultation.FIRSTHSPVST_DT = cliOneCsvData.FIRSTHSPVST_DT
            ' The second-last visit date comes from CSV index 22 and the last visit date from
            ' index 7.
            cliSubjectConsultation.SECOND_LASTHSPVST_DT = cliOneCsvData.SECOND_LASTHSPVST_DT
            cliSubjectConsultation.LASTHSPVST_DT = cliOneCsvData.LASTHSPVST_DT

            ' No existing row for this patient and department means insert. Any existing row means
            ' update with the same values.
            If dt Is Nothing OrElse dt.Rows.Count <= 0 Then
                'ＤＢ登録(１行)
                setSqlParam_XTM_SUBJECT_CONSULTATION(pDb, False, Enum_SqlIdx.eIns, cliSubjectConsultation)
            Else
                'ＤＢ登録(１行)
                setSqlParam_XTM_SUBJECT_CONSULTATION(pDb, False, Enum_SqlIdx.eUpd, cliSubjectConsultation)
            End If

        Catch ex As Exception
            ' Rethrows so runProc rolls back together with the basic-info write.
            Throw

        End Try
    End Sub

#End Region


#Region "CSV項目数変換"
    'CSV　ＶＲ　＞　ＶＭ　へレイアウト変換
    Private Sub setV4Cls(ByVal oneCsv() As String, ByVal cliOneCsvData As clsRALMEVO_LTT_IMP_LOG_BASIC)

        ' Debug trace at entry.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name _
                                                , CST_PRD_NM, CST_FNC_NM, "V4レイアウト変換 Start")

        Try

            ' Cleans every field in place, so the caller's array is changed too. NUL characters
            ' become spaces and the right end is trimmed. For example, "123" followed by two NULs
            ' becomes "123", and a field of only NULs becomes empty, which the required checks
            ' then reject.
            For ii As Integer = 0 To UBound(oneCsv, 1)

                oneCsv(ii) = oneCsv(ii).Replace(ControlChars.NullChar, " "c)
                oneCsv(ii) = RTrim(oneCsv(ii))

            Next

            ' The record object is reused for every row, so it is cleared before the fields are
            ' assigned. SPARE01 to SPARE03 are not assigned here and keep whatever clear leaves.
            cliOneCsvData.clear()
            ' Field positions are fixed: 0 is the data type and 1 the patient number. The same
            ' order is used by chkCsv, setInputDisit and setItemName.
            cliOneCsvData.DATA_TYPE = oneCsv(0)
            cliOneCsvData.PATIENT_NO = oneCsv(1)

            cliOneCsvData.PATIENT_NM = oneCsv(2)

            cliOneCsvData.PATIENT_KNM = oneCsv(3)
            cliOneCsvData.GENDER_CD = oneCsv(4)
            ' Index 5 is the birth date that chkCsv requires and checks as a date, and that
            ' setBasicInfo later passes to Date.Parse.
            cliOneCsvData.BIRTH_DT = oneCsv(5)
            cliOneCsvData.FIRSTHSPVST_DT = oneCsv(6)
            cliOneCsvData.LASTHSPVST_DT = oneCsv(7)

            ' Index 8 is the department, which is required only for data type "B". It is also the
            ' key column in setSubjectConsultation.
            cliOneCsvData.LASTDEPT_CD = oneCsv(8)

            cliOneCsvData.LASTLEFTHSP_DT = oneCsv(9)
            cliOneCsvData.REMARKS = oneCsv(10)
            cliOneCsvData.OUT_HSP_DEATH_DT = oneCsv(11)
            cliOneCsvData.OUT_HSP_DEATH_LCT = oneCsv(12)
            cliOneCsvData.DEATH_REMARKS = oneCsv(13)

            cliOneCsvData.NATIONALITY_CD = oneCsv(14)
            cliOneCsvData.DOMICILE_ADDRESS_CD = oneCsv(15)
            cliOneCsvData.DOMICILE_ADDRESS = oneCsv(16)

            cliOneCsvData.CONTACT_PATIENT_NM = oneCsv(17)
            cliOneCsvData.CONTACT_ZIP_CD = oneCsv(18)
            cliOneCsvData.CONTACT_ADDRESS = oneCsv(19)
            cliOneCsvData.CONTACT_TELNUMBER = oneCsv(20)
            cliOneCsvData.CONTACT_RELATION = oneCsv(21)

            ' Index 22 is the last field read, which is why a record must have exactly 23 fields.
            cliOneCsvData.SECOND_LASTHSPVST_DT = oneCsv(22)

        Catch ex As Exception
            ' Rethrows. runProc has no handler around this call other than the one for
            ' MalformedLineException.
            Throw

        End Try
    End Sub

#End Region


#Region "cls⇒SQL設定"

    ''' <summary>
    ''' 【患者入退院歴から】インポートログ書込み用SQLへ値設定
    ''' </summary>
    ''' <param name="pDb">DB操作クラス</param>
    ''' <param name="cliOneCsvData">ＣＳＶ１行情報</param>
    Private Sub setSqlParam_MTT_IMP_LOG(ByVal pDb As TELREMEX.clsDB _
                                        , ByVal cliOneCsvData As clsRALMEVO_LTT_IMP_LOG_BASIC _
                                        , ByVal strMngItem_Cd As String)

        ' Debug trace at entry.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name _
                                                , CST_PRD_NM, CST_FNC_NM, "【患者入退院歴から】ログ登録 Start")

        Try
            ' The log insert has its own Begin and Commit, so each log row is committed on its
            ' own. runProc calls this once per selected item for every record, whether the record
            ' passed or failed.
            pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)
            pDb.setSQL(" INSERT INTO LTT_IMP_LOG_BASIC (" _
                         & " REG_DT" _
                         & ", SERIAL_NO" _
                         & ", MNGITEM_CD" _
                         & ", ERR_FLG" _
                         & ", DATA_TYPE" _
                         & ", PATIENT_NO" _
                         & ", PATIENT_NM" _
                         & ", PATIENT_KNM" _
                         & ", GENDER_CD" _
                         & ", BIRTH_DT" _
                         & ", FIRSTHSPVST_DT" _
                         & ", LASTHSPVST_DT" _
                         & ", LASTDEPT_CD" _
                         & ", LASTLEFTHSP_DT" _
                         & ", REMARKS" _
                         & ", OUT_HSP_DEATH_DT" _
                         & ", OUT_HSP_DEATH_LCT" _
                         & ", DEATH_REMARKS" _
                         & ", NATIONALITY_CD" _
                         & ", DOMICILE_ADDRESS_CD" _
                         & ", DOMICILE_ADDRESS" _
                         & ", CONTACT_PATIENT_NM" _
                         & ", CONTACT_ZIP_CD" _
                         & ", CONTACT_ADDRESS" _
                         & ", CONTACT_TELNUMBER" _
                         & ", CONTACT_RELATION" _
                         & ", SECOND_LASTHSPVST_DT" _
                         & ", SPARE01" _
                         & ", SPARE02" _
                         & ", SPARE03" _
                         & ", MODULE_CD" _
                         & ", ERR_CD" _
                         & ", MESSAGE" _
                         & ", LASTUPDUSER_CD" _
                         & ", LASTUPD_DT" _
                         & ") VALUES (" _
                         & "@REG_DT" _
                         & ",@SERIAL_NO" _
                         & ",@MNGITEM_CD" _
                         & ",@ERR_FLG" _
                         & ",@DATA_TYPE" _
                         & ",@PATIENT_NO" _
                         & ",@PATIENT_NM" _
                         & ",@PATIENT_KNM" _
                         & ",@GENDER_CD" _
                         & ",@BIRTH_DT" _
                         & ",@FIRSTHSPVST_DT" _
                         & ",@LASTHSPVST_DT" _
                         & ",@LASTDEPT_CD" _
                         & ",@LASTLEFTHSP_DT" _
                         & ",@REMARKS" _
                         & ",@OUT_HSP_DEATH_DT" _
                         & ",@OUT_HSP_DEATH_LCT" _
                         & ",@DEATH_REMARKS" _
                         & ",@NATIONALITY_CD" _
                         & ",@DOMICILE_ADDRESS_CD" _
                         & ",@DOMICILE_ADDRESS" _
                         & ",@CONTACT_PATIENT_NM" _
                         & ",@CONTACT_ZIP_CD" _
                         & ",@CONTACT_ADDRESS" _
                         & ",@CONTACT_TELNUMBER" _
                         & ",@CONTACT_RELATION" _
                         & ",@SECOND_LASTHSPVST_DT" _
                         & ",@SPARE01" _
                         & ",@SPARE02" _
                         & ",@SPARE03" _
                         & ",@MODULE_CD" _
                         & ",@ERR_CD" _
                         & ",@MESSAGE" _
                         & ",@LASTUPDUSER_CD" _
                         & ",@LASTUPD_DT" _
                         & ")", False _
                        )
            ' The two timestamps are bound as DateTime, and SERIAL_NO and ERR_FLG as integers. All
            ' other columns are bound as text.
            pDb.setParam("@REG_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@SERIAL_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MNGITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@ERR_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@DATA_TYPE", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@PATIENT_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@PATIENT_KNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@GENDER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@BIRTH_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@FIRSTHSPVST_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LASTHSPVST_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LASTDEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LASTLEFTHSP_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@REMARKS", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@OUT_HSP_DEATH_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@OUT_HSP_DEATH_LCT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DEATH_REMARKS", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@NATIONALITY_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DOMICILE_ADDRESS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DOMICILE_ADDRESS", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@CONTACT_PATIENT_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@CONTACT_ZIP_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@CONTACT_ADDRESS", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@CONTACT_TELNUMBER", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@CONTACT_RELATION", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SECOND_LASTHSPVST_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            pDb.setParam("@SPARE01", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SPARE02", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SPARE03", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MODULE_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@ERR_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MESSAGE", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)


            ' REG_DT and LASTUPD_DT are read from the clock separately, so they can differ
            ' slightly.
            pDb.setVal("@REG_DT", Date.Now)
            ' SERIAL_NO is the record's 1-based position in the file, taken from procCnt. Several
            ' log rows share it and differ by MNGITEM_CD.
            pDb.setVal("@SERIAL_NO", cliOneCsvData.SERIAL_NO)
            ' The item code comes from the definition row the caller passes, not from the record.
            pDb.setVal("@MNGITEM_CD", strMngItem_Cd)
            ' The flag is whatever the row or setData left on the record: "0", "2", or another
            ' value for errors.
            pDb.setVal("@ERR_FLG", cliOneCsvData.ERR_FLG)
            pDb.setVal("@DATA_TYPE", cliOneCsvData.DATA_TYPE)
            pDb.setVal("@PATIENT_NO", cliOneCsvData.PATIENT_NO)
            pDb.setVal("@PATIENT_NM", cliOneCsvData.PATIENT_NM)
            pDb.setVal("@PATIENT_KNM", cliOneCsvData.PATIENT_KNM)
            pDb.setVal("@GENDER_CD", cliOneCsvData.GENDER_CD)
            pDb.setVal("@BIRTH_DT", cliOneCsvData.BIRTH_DT)
            pDb.setVal("@FIRSTHSPVST_DT", cliOneCsvData.FIRSTHSPVST_DT)
            pDb.setVal("@LASTHSPVST_DT", cliOneCsvData.LASTHSPVST_DT)
            pDb.setVal("@LASTDEPT_CD", cliOneCsvData.LASTDEPT_CD)
            pDb.setVal("@LASTLEFTHSP_DT", cliOneCsvData.LASTLEFTHSP_DT)
            pDb.setVal("@REMARKS", cliOneCsvData.REMARKS)
            pDb.setVal("@OUT_HSP_DEATH_DT", cliOneCsvData.OUT_HSP_DEATH_DT)
            pDb.setVal("@OUT_HSP_DEATH_LCT", cliOneCsvData.OUT_HSP_DEATH_LCT)
            pDb.setVal("@DEATH_REMARKS", cliOneCsvData.DEATH_REMARKS)
            pDb.setVal("@NATIONALITY_CD", cliOneCsvData.NATIONALITY_CD)
            pDb.setVal("@DOMICILE_ADDRESS_CD", cliOneCsvData.DOMICILE_ADDRESS_CD)
            pDb.setVal("@DOMICILE_ADDRESS", cliOneCsvData.DOMICILE_ADDRESS)
            pDb.setVal("@CONTACT_PATIENT_NM", cliOneCsvData.CONTACT_PATIENT_NM)
            pDb.setVal("@CONTACT_ZIP_CD", cliOneCsvData.CONTACT_ZIP_CD)
            pDb.setVal("@CONTACT_ADDRESS", cliOneCsvData.CONTACT_ADDRESS)
            pDb.setVal("@CONTACT_TELNUMBER", cliOneCsvData.CONTACT_TELNUMBER)
            pDb.setVal("@CONTACT_RELATION", cliOneCsvData.CONTACT_RELATION)
            pDb.setVal("@SECOND_LASTHSPVST_DT", cliOneCsvData.SECOND_LASTHSPVST_DT)

            pDb.setVal("@SPARE01", cliOneCsvData.SPARE01)
            pDb.setVal("@SPARE02", cliOneCsvData.SPARE02)
            pDb.setVal("@SPARE03", cliOneCsvData.SPARE03)
            ' MODULE_CD is empty unless runProc set it for an error-flag row.
            pDb.setVal("@MODULE_CD", cliOneCsvData.MODULE_CD)
            pDb.setVal("@ERR_CD", cliOneCsvData.ERR_CD)
            pDb.setVal("@MESSAGE", cliOneCsvData.MESSAGE)
            pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO030F010._userID)
            pDb.setVal("@LASTUPD_DT", Date.Now)

            ' Inserts the single log row, which is committed on the next line.
            pDb.execNonQuery(False)
            pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)

        Catch ex As Exception
            ' Rethrows. An exception here ends the run, because runProc does not catch it.
            Throw
        End Try
    End Sub

#End Region


#Region "CSVレコードチェック処理"

    ''' <summary>
    ''' CSVチェック処理（レコード毎のチェック）
    ''' </summary>
    ''' <param name="cliOneCsvData">ＣＳＶ１行情報</param>
    ''' <returns>チェック結果</returns>
    Private Function chkCsv(ByVal cliOneCsvData As clsRALMEVO_LTT_IMP_LOG_BASIC) As Boolean

        ' Debug trace at entry.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name _
                                                , CST_PRD_NM, CST_FNC_NM, "CSVチェック処理（レコード毎のチェック） Start")

        ' Set per field index to say whether the required check applies to that field.
        Dim chkItemType As Boolean
        Dim maxNum As Integer
        Dim data As List(Of String) = Nothing
        Dim wIsDisitCount As List(Of Integer) = Nothing

        Try

            ' Builds the field values in CSV order, followed by the three spare fields: 26 entries
            ' in all. setItemName returns 26 names in the same order. setInputDisit returns 23
            ' widths, one per CSV column.
            data = New List(Of String)
            data.Add(cliOneCsvData.DATA_TYPE)
            data.Add(cliOneCsvData.PATIENT_NO)
            data.Add(cliOneCsvData.PATIENT_NM)
            data.Add(cliOneCsvData.PATIENT_KNM)
            data.Add(cliOneCsvData.GENDER_CD)
            data.Add(cliOneCsvData.BIRTH_DT)
            data.Add(cliOneCsvData.FIRSTHSPVST_DT)
            data.Add(cliOneCsvData.LASTHSPVST_DT)
            data.Add(cliOneCsvData.LASTDEPT_CD)
            data.Add(cliOneCsvData.LASTLEFTHSP_DT)
            data.Add(cliOneCsvData.REMARKS)
            data.Add(cliOneCsvData.OUT_HSP_DEATH_DT)
            data.Add(cliOneCsvData.OUT_HSP_DEATH_LCT)
            data.Add(cliOneCsvData.DEATH_REMARKS)
            data.Add(cliOneCsvData.NATIONALITY_CD)
            data.Add(cliOneCsvData.DOMICILE_ADDRESS_CD)
            data.Add(cliOneCsvData.DOMICILE_ADDRESS)
            data.Add(cliOneCsvData.CONTACT_PATIENT_NM)
            data.Add(cliOneCsvData.CONTACT_ZIP_CD)
            data.Add(cliOneCsvData.CONTACT_ADDRESS)
            data.Add(cliOneCsvData.CONTACT_TELNUMBER)
            data.Add(cliOneCsvData.CONTACT_RELATION)
            data.Add(cliOneCsvData.SECOND_LASTHSPVST_DT)

            data.Add(cliOneCsvData.SPARE01)
            data.Add(cliOneCsvData.SPARE02)
            data.Add(cliOneCsvData.SPARE03)

            'エラー項目編集用のCSV項目名を設定
            Dim wItemNames As List(Of String) = setItemName()

            ' The widths are index-aligned with data. For example, index 1 (patient number) allows
            ' 10 and index 8 (department) allows 2.
            wIsDisitCount = setInputDisit()

            'ヘッダーレコードを除くここまでの処理で設定されているXSI30F010CSV情報はデータレコード分
            'を基にしたものである。
            ''入力チェックは与えられた情報で行う
            If chkCsvDisit(data, wIsDisitCount, cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE, wItemNames) = False Then
                ' chkCsvDisit receives the record's error fields and returns False on failure. The
                ' required and type checks below are then skipped.
                Return False
            End If

            '必須チェック

            chkItemType = False
            ' Upper bound of the loop: 25 for the 26 entries.
            maxNum = CType(data.Count - 1, Integer)
            For ii As Integer = 0 To maxNum

                ' Reset for every index so a required flag from the previous field does not carry
                ' over.
                chkItemType = False

                Select Case ii
                    ' Indexes 0 to 5 are always required: data type, patient number, name, kana,
                    ' gender and birth date.
                    Case 0, 1, 2, 3, 4, 5
                        '必須
                        chkItemType = True

                    ' The department at index 8 is required only when DATA_TYPE is exactly "B".
                    ' For example, a row of type "A" with an empty department passes this step.
                    Case 8
                        If cliOneCsvData.DATA_TYPE = "B" Then
                            chkItemType = True
                        Else
                            chkItemType = False
                        End If

                    Case Else
                        '必須項目でないためチェックなし
                        chkItemType = False

                End Select
                ' Optional fields skip straight to the type checks through l_Next.
                If chkItemType Then
                    ' A missing value jumps to l_NG, which appends the field name and rejects the
                    ' row.
                    If chkCsvRequiredItem(data(ii), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) Then
                        '必須項目が入力されている
                    Else
                        '必須項目が未入力
                        GoTo l_NG
                    End If
                End If

                ' Skips the failure block below, which is reached only through the GoTo l_NG
                ' above.
                GoTo l_Next

' Appends the display name of the missing field. For example, an empty gender makes the message
' end with " [性別コード]".
l_NG:
                '必須項目が未入力のため以降のチェックは行わず関数を抜ける
                cliOneCsvData.MESSAGE = cliOneCsvData.MESSAGE & " [" & wItemNames(ii) & "]"  '未入力の項目名編集
                ' Stops at the first missing required field. Later fields are not checked.
                Return False

' Every field, required or not, reaches the type checks here.
l_Next:


                'チェック開始
                Select Case ii

                    ' Nothing further is checked for the data type at this point.
                    Case 0
                        '桁数,数値属性チェックは入力値設定時に行われる
                    Case 1
                        '数値属性チェック済
                        If chkCsvPATIENT_NO(data(ii), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
                            Return False
                        End If

                    ' Index 4 is the gender code, checked by chkCsvGender. A failure there rejects
                    ' the row.
                    Case 4
                        If chkCsvGender(data(ii), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
                            Return False
                        End If

                    ' Date fields: 5 birth date, 6 first visit, 7 last visit, 9 last discharge, 11
                    ' out-of-hospital death date and 22 second-last visit. Each is passed to
                    ' chkCsvDate.
                    Case 5, 6, 7, 9, 11, 22
                        If chkCsvDate(data(ii), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
                            Return False
                        End If

                    Case Else
                        '必須項目上記以外
                        '文字、日付チェックは入力値設定時に行われる

                End Select

            Next

            ' Reached only when every one of the 26 entries passed its checks.
            Return True

        Catch ex As Exception


            ' Rethrows. The Finally block below still clears the lists.
            Throw

        Finally

            ' Empties and drops both work lists on every exit path.
            If wIsDisitCount Is Nothing = False Then
                wIsDisitCount.Clear()
            End If
            wIsDisitCount = Nothing
            If data Is Nothing = False Then
                data.Clear()
            End If
            data = Nothing
        End Try

    End Function

    ''' <summary>
    ''' 【患者入退院歴から】入力桁定義
    ''' </summary>
    ''' <returns>入力桁</returns>
    Private Function setInputDisit() As List(Of Integer)

        ' Debug trace at entry.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name _
                                                , CST_PRD_NM, CST_FNC_NM, "【患者入退院歴から】桁数定義 Start")

        Dim wIsDisitCount As List(Of Integer) = Nothing

        Try

            ' One width per CSV column, in CSV order, 23 in all. The position of each width must
            ' match the data list built in chkCsv.
            wIsDisitCount = New List(Of Integer)
            wIsDisitCount.Add(1)        '  ==> データ種別
            wIsDisitCount.Add(10)       '  ==> 患者番号
            wIsDisitCount.Add(20)       '  ==> 氏名
            wIsDisitCount.Add(30)       '  ==> 氏名カナ
            wIsDisitCount.Add(1)        '  ==> 性別コード
            wIsDisitCount.Add(10)       '  ==> 生年月日
            wIsDisitCount.Add(10)       '  ==> 初回来院日
            wIsDisitCount.Add(10)       '  ==> 最終来院日
            wIsDisitCount.Add(2)        '  ==> 最終受診科コード
            wIsDisitCount.Add(10)       '  ==> 最終退院日
            wIsDisitCount.Add(100)      '  ==> コメント
            wIsDisitCount.Add(10)       '  ==> 院外死亡日
            wIsDisitCount.Add(2)        '  ==> 院外死亡場所コード
            wIsDisitCount.Add(10)       '  ==> 院外での死亡場所備考
            wIsDisitCount.Add(2)        '  ==> 国籍コード
            wIsDisitCount.Add(2)        '  ==> 出生地コード
            wIsDisitCount.Add(80)       '  ==> 本籍住所
            wIsDisitCount.Add(20)       '  ==> 連絡先氏名
            wIsDisitCount.Add(7)        '  ==> 連絡先郵便番号
            wIsDisitCount.Add(80)       '  ==> 連絡先住所
            wIsDisitCount.Add(15)       '  ==> 連絡先電話番号
            wIsDisitCount.Add(2)        '  ==> 連絡先続柄
            wIsDisitCount.Add(10)       '  ==> 前々回来院日

            ' A new list on every call. chkCsv clears it after use.
            Return wIsDisitCount

        Catch ex As Exception


            Throw

        End Try
    End Function

    ''' <summary>
    ''' 【患者入退院歴から】名称設定
    ''' </summary>
    ''' <returns>名称設定リスト</returns>
    Private Function setItemName() As List(Of String)

        ' Debug trace at entry.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name _
                                                , CST_PRD_NM, CST_FNC_NM, "【患者入退院歴から】名称設定 Start")

        Dim wItemNames As List(Of String) = Nothing

        Try


            ' Display names used in error messages, indexed like chkCsv's data list: 23 CSV
            ' columns followed by 3 spare entries.
            wItemNames = New List(Of String)


            wItemNames.Add("データ種別")                  ' ==> データ種別         (1)
            wItemNames.Add("患者番号")                    ' ==> 患者番号           (2)
            wItemNames.Add("氏名")                        ' ==> 氏名               (3)
            wItemNames.Add("氏名カナ")                    ' ==> 氏名カナ           (4)
            wItemNames.Add("性別コード")                  ' ==> 性別コード         (5)
            wItemNames.Add("生年月日")                    ' ==> 生年月日           (6)
            wItemNames.Add("初回来院日")                  ' ==> 初回来院日         (7)
            wItemNames.Add("最終来院日")                  ' ==> 最終来院日         (8)
            wItemNames.Add("最終受診科コード")            ' ==> 最終受診科コード   (9)
            wItemNames.Add("最終退院日")                  ' ==> 最終退院日         (10)
            wItemNames.Add("コメント")                    ' ==> コメント           (11)
            wItemNames.Add("院外死亡日")                  ' ==> 院外死亡日         (12)
            wItemNames.Add("院外死亡場所コード")          ' ==> 院外死亡場所コード （13)
            wItemNames.Add("院外での死亡場所備考")        ' ==> 院外での死亡場所備考（14)
            wItemNames.Add("国籍コード")                  ' ==> 国籍コード         （15)
            wItemNames.Add("出生地コード")                ' ==> 出生地コード       （16)
            wItemNames.Add("本籍住所")                    ' ==> 本籍住所           （17)
            wItemNames.Add("連絡先氏名")                  ' ==> 連絡先氏名         （18)
            wItemNames.Add("連絡先郵便番号")              ' ==> 連絡先郵便番号     （19)
            wItemNames.Add("連絡先住所")                  ' ==> 連絡先住所         （20)
            wItemNames.Add("連絡先電話番号")              ' ==> 連絡先電話番号     （21)
            wItemNames.Add("連絡先続柄")                  ' ==> 連絡先続柄         （22)
            wItemNames.Add("前々回来院日")                ' ==> 前々回来院日       （23)
            '↓　V5レイアウト（標準対応）　へ変更のため予備領域増加
            wItemNames.Add("予備１")
            ' Indexes 23 to 25 name SPARE01 to SPARE03, the last three entries of chkCsv's data
            ' list.
            wItemNames.Add("予備２")
            wItemNames.Add("予備３")

            ' The caller indexes this list by field position when it builds the message for a
            ' missing field.
            Return wItemNames

        Catch ex As Exception


            Throw

        End Try
    End Function

#End Region

    ''' <summary>
    ''' 【患者入退院歴から】患者情報取得
    ''' </summary>
    ''' <param name="pDb">DB操作クラス</param>
    ''' <param name="strPatient_No">患者番号</param>
    Public Function getPatient(ByVal pDb As TELREMEX.clsDB, ByVal strPatient_No As String) As DataTable

        ' The table is returned to the caller rather than cleared here.
        Dim dt As DataTable = Nothing
        Dim strSQL As String = String.Empty

        Try

            ' An empty table is returned when the patient number has no row. setData tests
            ' Rows.Count before using Rows(0).
            dt = New DataTable

            '項目は全てとはしない
            strSQL = "SELECT PATIENT_NO, PATIENT_NM, PATIENT_KNM, PREVIOUS1_NM, PREVIOUS1_KNM," _
                            & " PREVIOUS2_NM, PREVIOUS2_KNM, GENDER_CD, BIRTH_DT, BLOODTYPE_CD," _
                            & " RH_CD, BLOOD_TRAN_CHK, RELATION_PATIENT_NO, SMOKING_CHK, SMOKING_START_AGE," _
                            & " SMOKING_END_AGE, SMOKING_COUNT, SMOKING_AGE, DRINKING_CHK, PREGNANCY_CHK," _
                            & " PREGNANCY_COUNT, CB_CHK, CB_COUNT, MENARCHE_AGE, MENOPAUSE_AGE," _
                            & " REMARKS, FIRSTHSPVST_DT, LASTHSPVST_DT, LASTDEPT_CD, LASTLEFTHSP_DT, NATIONALITY_CD," _
                            & " DOMICILE_ADDRESS_CD, DOMICILE_ADDRESS, CONTACT_PATIENT_NM, CONTACT_RELATION," _
                            & " CONTACT_ZIP_CD, CONTACT_TELNUMBER, CONTACT_ADDRESS" _
                            & " FROM QUAVOTEC_BASICINFO" _
                            & " WHERE PATIENT_NO = @PATIENT_NO"

            ' Same column list and filter as getBasicInfo, but the result is returned as raw rows
            ' for the definition helper.
            pDb.setSQLDa(strSQL, False)

            pDb.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            pDb.setValDa("@PATIENT_NO", strPatient_No)

            ' Fills dt with the rows for this patient number.
            pDb.execQueryDa(dt)


            ' setData uses only Rows(0) of this table.
            Return dt

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 明細管理項目の存在チェック
    ''' </summary>
    ''' <param name="pDb">DB操作クラス</param>
    ''' <param name="strPatient_No">患者番号</param>
    ''' <param name="strMngItem_Cd">明細管理項目コード</param>
    ''' <param name="strDiv1_Cd">区分１コード</param>
    ''' <param name="strDiv2_Cd">区分２コード</param>
    ''' <returns>存在する場合True</returns>
    Public Function existMngItemInfo(ByVal pDb As TELREMEX.clsDB _
                                        , ByVal strPatient_No As String _
                                        , ByVal strMngItem_Cd As String _
                                        , ByVal strDiv1_Cd As String _
                                        , ByVal strDiv2_Cd As String) As Boolean

        ' Local result table, dropped in the Finally block.
        Dim dt As DataTable = Nothing
        Dim strSQL As String = String.Empty

        Try

            dt = New DataTable

            ' TOP 1 is used because only existence matters, not the number of matching rows.
            strSQL = " SELECT TOP 1 PATIENT_NO FROM LTI_MNGITEMINFO WHERE PATIENT_NO = @PATIENT_NO" _
                & "   AND MNGITEM_CD = @MNGITEM_CD"

            ' A division filter is added only when its code is non-empty, so an empty code matches
            ' any value. For example, DIV1 "01" with an empty DIV2 finds a row with DIV1 "01" and
            ' any DIV2.
            If String.IsNullOrEmpty(strDiv1_Cd) = False Then
                strSQL = strSQL & "   AND DIV1_CD = @DIV1_CD"
            End If
            If String.IsNullOrEmpty(strDiv2_Cd) = False Then
                strSQL = strSQL & "   AND DIV2_CD = @DIV2_CD"
            End If

            ' The SQL text is final here. Parameters are then declared only for the clauses that
            ' were added.
            pDb.setSQLDa(strSQL, False)

            ' Patient number and item code are always bound. They are the two fixed filters.
            pDb.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setValDa("@PATIENT_NO", strPatient_No)
            pDb.setParamDa("@MNGITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setValDa("@MNGITEM_CD", strMngItem_Cd)

            ' These conditions repeat the ones that built the SQL, so each placeholder in the
            ' query has exactly one bound parameter.
            If String.IsNullOrEmpty(strDiv1_Cd) = False Then
                pDb.setParamDa("@DIV1_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setValDa("@DIV1_CD", strDiv1_Cd)
            End If
            If String.IsNullOrEmpty(strDiv2_Cd) = False Then
                pDb.setParamDa("@DIV2_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setValDa("@DIV2_CD", strDiv2_Cd)
            End If

            ' Fills dt with at most one row because of TOP 1.
            pDb.execQueryDa(dt)

            ' Any returned row means the item already exists. setData then rejects it with W0001.
            If dt Is Nothing _
            OrElse dt.Rows.Count <= 0 Then

                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            Throw
        Finally
            ' Runs after either Return.
            dt = Nothing
        End Try
    End Function


    ''' <summary>
    ''' 連携処理メイン(患者基本情報から管理物を一括作成): csvFileNames(Index) を1行ずつ読み、チェックして
    ''' 患者基本情報を登録し、一覧で選択された管理物ごとに LTI_MNGITEMINFO を作成して LTT_IMP_LOG_BASIC に記録する。
    ''' 件数は管理物(一覧の行)ごとに返す。
    ''' </summary>
    Public Function runProc() As clsThread
        ' Debug trace at entry.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, Reflection.MethodInfo.GetCurrentMethod.Name, CST_PRD_NM, CST_FNC_NM, "【患者基本情報から】連携処理 Start")

        ' Counts are stored per definition-table index through aryNormalCount, arySlightCount and
        ' aryErrorCount.
        Dim thrData As New clsThread(cliLendInfo) '戻り値(管理物別件数)
        ' Counts name changes. It also serves as the SERIAL_NO of the name log rows.
        Dim nameCnt As Long = 0
        ' Counts every record read, including unreadable or rejected ones. It becomes the record's
        ' SERIAL_NO.
        Dim procCnt As Integer = 0
        Dim oneCsv As String()

        ' Created once per run and shared by every setData call through the fields.
        cliLTM_MNGITEMMNGSTATUS = New BRIVIVEL.clsLTM_MNGITEMMNGSTATUS
        cliLTM_MNGITEMKEEPLCT = New BRIVIVEL.clsLTM_MNGITEMKEEPLCT

        ' One connection serves every read, transaction and log write for the whole file.
        Using cliXCM_DB As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
            ' The record and name-log objects are reused for every row and cleared at the top of
            ' each loop pass.
            Using cliImpLogData As New clsRALMEVO_LTT_IMP_LOG_BASIC
                Using cliLOG_PATIENT_NM As New clsRALMEVO_MTT_IMP_LOG_PATIENT_NM
                    ' Opens only the file at Index, even when csvFileNames holds several paths.
                    Using cliCSV As New clsCSV(Me.csvFileNames(Index))
                        Using txtFP As TextFieldParser = cliCSV.getCSV()
                            While Not txtFP.EndOfData
                                ' Incremented before the read, so the first record is 1 even when
                                ' it fails to parse.
                                procCnt += 1
                                cliImpLogData.clear()
                                ' Clearing the name log is what keeps one row's name change from
                                ' being logged again for the next row.
                                cliLOG_PATIENT_NM.clear()
                                Try
                                    ' When the field count is not 23, the record is not mapped and
                                    ' only the error fields are set.
                                    oneCsv = txtFP.ReadFields()
                                    If oneCsv.Length = ENUM_CSV_CNT.V4 Then
                                        setV4Cls(oneCsv, cliImpLogData)
                                    Else
                                        cliImpLogData.ERR_FLG = cstERR_FLG_ERR
                                        cliImpLogData.ERR_CD = "E0026"
                                        ' E0026 takes no arguments. The error flag keeps the row
                                        ' out of the basic-info write below.
                                        cliImpLogData.MESSAGE = cliClsMsg.getMessage(cliImpLogData.ERR_CD)
                                    End If
                                Catch txtEx As MalformedLineException
                                    ' TextFieldParser raises this when it cannot parse a line. The
                                    ' row is logged with E0035, and the loop goes on to the next
                                    ' record.
                                    cliImpLogData.ERR_FLG = cstERR_FLG_ERR
                                    cliImpLogData.ERR_CD = "E0035"
                                    cliImpLogData.MESSAGE = cliClsMsg.getMessage(cliImpLogData.ERR_CD, New String() {"データの形式"})
                                End Try
                                ' Set after the read so that failed rows also carry their position
                                ' in the file.
                                cliImpLogData.SERIAL_NO = procCnt.ToString
                                If cliImpLogData.ERR_FLG = "" Then cliImpLogData.ERR_FLG = cstERR_FLG_CORRECT ' setV4Cls clears it to empty: a row read starts without error

                                '患者基本情報の登録
                                If cliImpLogData.ERR_FLG = cstERR_FLG_CORRECT AndAlso chkCsv(cliImpLogData) Then
                                    Using cliBasicInfo_DB As New clsRALMEVO_QUAVOTEC_BASICINFO
                                        Using cliBasicInfo As New clsRALMEVO_QUAVOTEC_BASICINFO
                                            ' The first load is the stored snapshot used for
                                            ' comparisons. The second is the working copy that
                                            ' setBasicInfo overwrites with the CSV values and
                                            ' saves.
                                            getBasicInfo(cliXCM_DB, cliImpLogData, cliBasicInfo_DB)
                                            getBasicInfo(cliXCM_DB, cliImpLogData, cliBasicInfo)
                                            ' One transaction covers the basic-info write, the
                                            ' birth-date update and the consultation row, so they
                                            ' commit or roll back together.
                                            cliXCM_DB.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)
                                            Try
                                                setBasicInfo(cliXCM_DB, cliImpLogData, cliLOG_PATIENT_NM, cliBasicInfo_DB, cliBasicInfo)
                                                setSubjectConsultation(cliXCM_DB, cliImpLogData, New BRIVIVEL.clsXTM_SUBJECT_CONSULTATION)
                                                cliXCM_DB.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)
                                            Catch ex As Exception
                                                ' Rolls back only if the transaction is still open,
                                                ' then rethrows. The exception leaves runProc, and
                                                ' the remaining records are not processed.
                                                If cliXCM_DB.statTran() Then cliXCM_DB.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                                                Throw
                                            End Try
                                        End Using
                                    End Using
                                    ' PATIENT_NO on the name log is filled only by setBasicInfo's
                                    ' name-change branch.
                                    If Not String.IsNullOrEmpty(cliLOG_PATIENT_NM.PATIENT_NO) Then
                                        nameCnt += 1
                                        cliLOG_PATIENT_NM.SERIAL_NO = nameCnt.ToString
                                        ' The name log is written after the commit, so only a
                                        ' committed name change is logged. Its serial is nameCnt,
                                        ' not the record number.
                                        setSqlParam_MTT_IMP_LOG_PATIENT_NM(cliXCM_DB, cliLOG_PATIENT_NM, CStr(CInt(RALMEVO010F010.Enum_BASICINFO_CHANGE_DERIMI.eLBASICINFO)))
                                    End If
                                End If

                                '選択された管理物ごとに作成
                                Dim rowErrFlg As String = cliImpLogData.ERR_FLG
                                Dim rowErrCd As String = cliImpLogData.ERR_CD
                                Dim rowMessage As String = cliImpLogData.MESSAGE
                                ' Walks every definition row so that iIdx matches both the count
                                ' arrays and the row setData reads.
                                For iIdx As Integer = 0 To dtLTM_MNGITEM_DEFINITION_HSP.Rows.Count - 1
                                    ' Only rows whose SELECTED text equals CStr(-1), which is
                                    ' "-1", are processed.
                                    If dtLTM_MNGITEM_DEFINITION_HSP.Rows(iIdx)("SELECTED").ToString <> CStr(-1) Then Continue For
                                    cliImpLogData.ERR_FLG = rowErrFlg
                                    cliImpLogData.ERR_CD = rowErrCd
                                    cliImpLogData.MESSAGE = rowMessage
                                    ' Reset for each item. Only the error branch below sets it.
                                    cliImpLogData.MODULE_CD = String.Empty
                                    ' setData runs only for rows whose flag is "0". Its Boolean
                                    ' result is not used: the outcome is read from the ERR_FLG it
                                    ' leaves. For example, three selected items on an invalid row
                                    ' give three error counts and three log rows.
                                    If rowErrFlg = "0" Then setData(cliXCM_DB, iIdx, cliImpLogData, cliLOG_PATIENT_NM)
                                    ' The flag "0" is counted as normal, "2" as slight (the W0001
                                    ' duplicate case), and any other value as an error.
                                    Select Case cliImpLogData.ERR_FLG
                                        Case "0"
                                            thrData.aryNormalCount(iIdx) += 1
                                        Case "2"
                                            thrData.arySlightCount(iIdx) += 1
                                        Case Else
                                            thrData.aryErrorCount(iIdx) += 1
                                            ' Only error rows record the form's type name as
                                            ' MODULE_CD in the log.
                                            cliImpLogData.MODULE_CD = GetType(RALMEVO030F010).Name
                                    End Select
                                    ' One log row per record and selected item, with that item's
                                    ' MNGITEM_CD.
                                    setSqlParam_MTT_IMP_LOG(cliXCM_DB, cliImpLogData, dtLTM_MNGITEM_DEFINITION_HSP.Rows(iIdx)("MNGITEM_CD").ToString)
                                Next
                            End While
                        End Using
                    End Using
                End Using
            End Using
        End Using

        ' Logs the total number of records read, at normal level.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, Reflection.MethodInfo.GetCurrentMethod.Name, CST_PRD_NM, CST_FNC_NM, String.Format("患者基本情報から，読込件数({0})", procCnt))

        ' The caller receives the name-change and record totals alongside the per-item counts.
        thrData.NameChangeCount = nameCnt
        thrData.ProcessCount = procCnt
        ' Reached only when no exception escaped the loop.
        Return thrData
    End Function

End Class
