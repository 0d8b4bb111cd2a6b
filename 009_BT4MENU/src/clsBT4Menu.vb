''' <summary>
''' メニュー（BT4MENU.exe）の処理。画面なしで呼べるので、フォームもテストも同じ道を通る：
''' startUp（BT4.config・接続・バージョン・メッセージ・環境設定・ログ）→ login → startMenu →
''' getMenuRows → openFunction → endMenu。
''' </summary>
Public NotInheritable Class clsBT4Menu

    ''' <summary>QUAVOTEC_STARTSTATUS 上のメニュー自身の機能コード（画面側の起動状況チェックはこの行を除く）</summary>
    Public Const CST_FNC_CD As String = "BT4Menu"
    ''' <summary>
    ''' Group ID passed to every log entry written by log.
    ''' </summary>
    Private Const CST_GRP_ID As String = "BT4MENU"

    ''' <summary>
    ''' Set by startUp and cleared by endMenu. log writes nothing while it is Nothing.
    ''' </summary>
    Public Shared ctlLog As clsLog = Nothing

    '*******************************************************************************
    '*  機能   : startUp
    '*  処理内容　: BT4.config を読み、接続・DBバージョンを確認し、メッセージ・環境設定・ログを開始する
    '*  @param  : cfg - 省略時は exe フォルダの BT4.config（clsConfig）。テストは自分の BT4.config を渡す
    '*  @return : 0:OK  それ以外:clsSysMst.msgX（表示は clsMsg.getMessageShare）
    '*******************************************************************************
    Public Shared Function startUp(Optional ByVal cfg As datConfig = Nothing) As Integer
        ' An empty DS, IC or UI stops startup before anything is stored in clsSysMst.
        If cfg Is Nothing Then cfg = New clsConfig().getConfig()
        If String.IsNullOrEmpty(cfg.DS) OrElse String.IsNullOrEmpty(cfg.IC) OrElse String.IsNullOrEmpty(cfg.UI) Then
            Return clsSysMst.msgX.errUrl
        End If
        clsSysMst.ctlConfigData = cfg
        clsSysMst.setSTimeOut(cfg.STimeOut.ToString)
        ' Unknown or missing DBGLOG values give IndexOf -1, clamped to 0. For example "NRM" gives
        ' 1, "DBG" gives 2 and "XYZ" gives 0.
        clsSysMst.logMode = Math.Max(0, Array.IndexOf(New String() {"ERR", "NRM", "DBG"}, cfg.DBGLOG))

        Using db As New clsDB(cfg, True)
            ' The Using block still disposes the connection when Return leaves early.
            If Not db.chkConnection() Then Return clsSysMst.msgX.errDBConnect
        End Using

        'DBバージョン（XTM_VERSION）とプログラムのバージョン（メジャー・マイナー）の比較
        Dim ar As New ArrayList
        Using db As New clsDB(cfg, True)
            db.setSQL(sqlVersion.sqlSelVersion)
            db.execQuery(GetType(datVersion), ar)
        End Using
        ' With no row in XTM_VERSION, a default datVersion is compared instead.
        Dim dbVer As datVersion = If(ar.Count > 0, CType(ar(0), datVersion), New datVersion)
        ' A negative result means the DB version is older than the assembly's, which returns
        ' errLevelUp. A positive result means it is newer, which returns errVersionUnder.
        Dim cmp As Integer = New clsVersion(dbVer).CompareTo(New clsVersion(GetType(clsBT4Menu).Assembly.GetName.Version))
        If cmp < 0 Then Return clsSysMst.msgX.errLevelUp
        If cmp > 0 Then Return clsSysMst.msgX.errVersionUnder

        'メッセージ（XTM_SYSMSG）・環境設定（XTM_ENV）
        If New clsMsg().setData() < 0 Then Throw New Exception(clsSysMst.getMsgErr())
        Using db As New clsDB(cfg, True)
            clsSysMst.ctlEnvData = New clsEnv().getEnv(db)
        End Using

        'ログ開始（clsLog.setStartupDir は3文字目を区切り文字とする："C:\x" → "\"、Linux では "/./x" → "/"）
        ctlLog = New clsLog
        ctlLog.setStartupDir(If(IO.Path.DirectorySeparatorChar = "/"c, "/.", "") & Application.StartupPath)
        ctlLog.setLogDir(cfg.LogDir)
        ctlLog.setLog2FileDate(cfg.LogDate)
        ' Logging starts only after all checks pass, so early error returns write nothing through
        ' log.
        ctlLog.logStart()
        clsSysMst.setLogPtr(ctlLog.getLogPtr())
        log("startUp", "起動")
        Return 0
    End Function

    '*******************************************************************************
    '*  機能   : login
    '*  処理内容　: XTM_USER でユーザーID・パスワードを確認し、clsSysMst.setLoginUser を呼ぶ
    '*  @return : Nothing:OK  エラー時 {メッセージコード(XTM_SYSMSG), 置換文字...}（clsSysMst.showMsgEx に渡す）
    '*******************************************************************************
    Public Shared Function login(ByVal userId As String, ByVal password As String) As String()
        ' An empty ID is rejected before any DB access, and the message's subject is the user ID.
        If String.IsNullOrEmpty(userId) Then Return New String() {"E0001", "ユーザーID", Nothing}

        Dim dt As New DataTable
        Using db As New clsDB(clsSysMst.ctlConfigData, True)
            db.setSQLDa("SELECT U.USER_CD,U.PASSWORD,U.ENABLED_FLG,U.LASTLOGIN_DT,S.STAFF_NM FROM XTM_USER U LEFT JOIN XTM_STAFF S ON U.USER_CD=S.STAFF_CD WHERE U.USER_CD=@USER_CD")
            db.setParamDa("@USER_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setValDa("@USER_CD", userId)
            db.execQueryDa(dt)
        End Using
        'パスワードは XSY040F010 と同じく getSha1Hash(CST_PASSWORD_CHAR & パスワード)
        If dt.Rows.Count = 0 OrElse dt.Rows(0)("PASSWORD").ToString <> clsMisc.getSha1Hash(clsConst.CST_PASSWORD_CHAR & password) Then
            log("login", "ログイン失敗 " & userId)
            Return New String() {"E0032", "ユーザーIDまたはパスワードが", Nothing}
        End If

        ' A single timestamp is stored in the DB and also passed to setLoginUser, so both hold the
        ' same value.
        Dim nowDt As DateTime = DateTime.Now
        Using db As New clsDB(clsSysMst.ctlConfigData, True)
            db.setSQL("UPDATE XTM_USER SET LASTLOGIN_DT=@LASTLOGIN_DT WHERE USER_CD=@USER_CD")
            db.setParam("@LASTLOGIN_DT", clsDB.Enum_dbType.dbDateTime)
            db.setParam("@USER_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@LASTLOGIN_DT", nowDt)
            db.setVal("@USER_CD", userId)
            db.execNonQuery()
        End Using
        With dt.Rows(0)
            ' LASTLOGIN_DT was read before the UPDATE, so it is the previous login time, or
            ' DateTime.MinValue on a first login.
            clsSysMst.setLoginUser(userId, .Item("STAFF_NM").ToString, .Item("ENABLED_FLG").ToString, _
                                   If(IsDBNull(.Item("LASTLOGIN_DT")), DateTime.MinValue, CDate(.Item("LASTLOGIN_DT"))), nowDt)
        End With
        log("login", "ログイン")
        Return Nothing
    End Function

    '*******************************************************************************
    '*  機能   : startMenu
    '*  処理内容　: メニュー表示前の後始末。この端末の残った起動状況と、前日以前の貸出準備ワークを消す
    '*******************************************************************************
    Public Shared Sub startMenu()
        ' Rows left on this host by an earlier run that did not reach endMenu are cleared first.
        delStartStatus()
        '検体検査（LORRIRIA_LENDPREPARE）：伝票ID "R"+yyMM+"-nnnn" の前月以前
        delWork(sqlBT4MenuMenu.sqlSelLendPrepare, sqlBT4MenuMenu.prmSLIP_CD, "R" & Today.AddMonths(-1).ToString("yyMM") & "-9999", _
                sqlBT4MenuMenu.sqlDelLendPrepare)
        '血液検査（LTI_LENDPREPARE(_DETAIL)）：結果返却日が前日以前（明細を先に消す）
        delWork(sqlBT4MenuMenu.sqlSelLendPrepareL, sqlBT4MenuMenu.prmRESULT_DT, Today.AddDays(-1).ToString("yyyyMMdd"), _
                sqlBT4MenuMenu.sqlDelLendPrepareDetailL, sqlBT4MenuMenu.sqlDelLendPrepareL)
    End Sub

    ''' <summary>
    ''' The select must return a CNT column in its first row. When CNT is 0, no delete runs and
    ''' nothing is logged.
    ''' </summary>
    Private Shared Sub delWork(ByVal sqlSel As String, ByVal prm As String, ByVal val As String, ByVal ParamArray sqlDel() As String)
        Using db As New clsDB(clsSysMst.ctlConfigData, False)
            Dim dt As New DataTable
            db.setSQLDa(sqlSel)
            db.setParamDa(prm, clsDB.Enum_dbType.dbNVarChar)
            db.setValDa(prm, val)
            db.execQueryDa(dt)
            If Convert.ToInt32(dt.Rows(0)("CNT")) = 0 Then Exit Sub
            ' Deletes run in the order given, which is how the detail table is emptied before its
            ' header.
            For Each sql As String In sqlDel
                db.setSQL(sql)
                db.setParam(prm, clsDB.Enum_dbType.dbNVarChar)
                db.setVal(prm, val)
                db.execNonQuery()
            Next
            ' Only the last delete statement is logged, together with the bound value.
            log("delWork", sqlDel(sqlDel.Length - 1) & " " & val)
        End Using
    End Sub

    '*******************************************************************************
    '*  機能   : getMenuRows
    '*  処理内容　: selMenu（アクティベーションのない製品の機能は出ない）。さらに使用端末数（LIC_NUM）を
    '*             超えた製品と、この端末のアクティベーションのハッシュが合わない製品の機能を除く
    '*******************************************************************************
    Public Shared Function getMenuRows() As DataTable
        Dim dt As New DataTable
        Dim over As New DataTable
        ' Both queries share one connection. The second query has no parameters and lists the
        ' products that are over their license count.
        Using db As New clsDB(clsSysMst.ctlConfigData, False)
            db.setSQLDa(sqlBT4MenuMenu.selMenu)
            db.setParamDa(sqlBT4MenuMenu.prmHOST_NM, clsDB.Enum_dbType.dbNVarChar)
            db.setValDa(sqlBT4MenuMenu.prmHOST_NM, clsConst.CST_HOST_NM)
            db.execQueryDa(dt)
            db.setSQLDa(sqlBT4MenuMenu.sqlSelChkActPrdInsCnt)
            db.execQueryDa(over)
        End Using
        ' Select() returns a snapshot array, so rows can be marked Deleted inside the loop without
        ' disturbing the iteration.
        For Each r As DataRow In dt.Select()
            ' A row is dropped when its product is over the license count, or when it requires
            ' activation and its hash does not match this host.
            If over.Select("PRD_NO=" & Convert.ToInt32(r("PRD_NO"))).Length > 0 OrElse _
               (Convert.ToInt32(r("REQ_ACTIVATION")) = 1 AndAlso _
                Not clsLicense.chkHash(r("HASH_CD").ToString, r("PRD_NO").ToString, clsConst.CST_HOST_NM)) Then
                r.Delete()
            End If
        Next
        ' AcceptChanges removes the rows marked Deleted, so callers see only the remaining rows.
        dt.AcceptChanges()
        Return dt
    End Function

    ''' <summary>FNC_NM の 'CRLF' を改行にする（ボタン表示用）。pSep="" で1行にする</summary>
    Public Shared Function getFncNm(ByVal row As DataRow, Optional ByVal pSep As String = vbCrLf) As String
        ' For example, "A'CRLF'B" becomes "A" and "B" on two lines for buttons, and "AB" when pSep
        ' is "".
        Return row("FNC_NM").ToString.Replace("'CRLF'", pSep)
    End Function

    '*******************************************************************************
    '*  機能   : openFunction
    '*  処理内容　: 起動状況（メニューの行）を登録し、画面をアセンブリ DLL_CD の（FNC_CD の英字）.FNC_CD としてリフレクションで生成、
    '*             setParam（ログ・閉じるデリゲート、行・列、製品名、機能名、製品No）して表示する
    '*  @param  : r, c - frmBase が閉じる時に closePtr(r, c) を呼ぶ（-1 で呼ばない）
    '*  備考   : 組み込まれていない部品は例外（呼び出し側で S0007 を表示）
    '*******************************************************************************
    Public Shared Function openFunction(ByVal row As DataRow, ByVal r As Integer, ByVal c As Integer, ByVal closePtr As [Delegate]) As frmBase
        Dim dllCd As String = row("DLL_CD").ToString
        Dim fncNm As String = getFncNm(row, "")
        log("openFunction", dllCd & "." & row("FNC_CD").ToString & " 起動")

        ' The start-status row is keyed by this host and the menu's own code, so it is inserted
        ' only on the first open. Later opens leave that row unchanged.
        Using db As New clsDB(clsSysMst.ctlConfigData, False)
            Dim dt As New DataTable
            db.setSQLDa(sqlBT4MenuMenu.selStartStatus)
            db.setParamDa(sqlBT4MenuMenu.prmHOST_NM, clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa(sqlBT4MenuMenu.prmFNC_CD, clsDB.Enum_dbType.dbNVarChar)
            db.setValDa(sqlBT4MenuMenu.prmHOST_NM, clsConst.CST_HOST_NM)
            db.setValDa(sqlBT4MenuMenu.prmFNC_CD, CST_FNC_CD)
            db.execQueryDa(dt)
            If dt.Rows.Count = 0 Then
                db.setSQL(sqlBT4MenuMenu.insStartStatus)
                db.setParam(sqlBT4MenuMenu.prmHOST_NM, clsDB.Enum_dbType.dbNVarChar)
                db.setParam(sqlBT4MenuMenu.prmSTART_DT, clsDB.Enum_dbType.dbDateTime)
                db.setParam(sqlBT4MenuMenu.prmFNC_CD, clsDB.Enum_dbType.dbNVarChar)
                db.setParam(sqlBT4MenuMenu.prmFNC_NM, clsDB.Enum_dbType.dbNVarChar)
                db.setParam(sqlBT4MenuMenu.prmPRD_NO, clsDB.Enum_dbType.dbInt)
                db.setParam(sqlBT4MenuMenu.prmPRD_NM, clsDB.Enum_dbType.dbNVarChar)
                db.setVal(sqlBT4MenuMenu.prmHOST_NM, clsConst.CST_HOST_NM)
                db.setVal(sqlBT4MenuMenu.prmSTART_DT, DateTime.Now)
                db.setVal(sqlBT4MenuMenu.prmFNC_CD, CST_FNC_CD)
                db.setVal(sqlBT4MenuMenu.prmFNC_NM, fncNm)
                db.setVal(sqlBT4MenuMenu.prmPRD_NO, Convert.ToInt32(row("PRD_NO")))
                db.setVal(sqlBT4MenuMenu.prmPRD_NM, row("PRD_NM").ToString)
                db.execNonQuery()
            End If
        End Using

        ' The namespace is the leading capital letters of FNC_CD, so "XMS020F010" resolves to
        ' "XMS.XMS020F010" in assembly DLL_CD. Passing True makes a missing type throw instead of
        ' returning Nothing.
        Dim t As Type = Reflection.Assembly.Load(dllCd).GetType(Text.RegularExpressions.Regex.Match(row("FNC_CD").ToString, "^[A-Z]+").Value & "." & row("FNC_CD").ToString, True)
        ' The cast fails if the created type does not derive from frmBase.
        Dim frm As frmBase = CType(Activator.CreateInstance(t), frmBase)
        frm.setParam(ctlLog.getLogPtr(), closePtr, r, c, row("PRD_NM").ToString, fncNm, Convert.ToInt32(row("PRD_NO")), row("PRD_NM").ToString)
        ' The form is shown non-modally, so this returns at once. The caller learns of the close
        ' only through closePtr.
        frm.Show()
        Return frm
    End Function

    ''' <summary>この端末の起動状況（QUAVOTEC_STARTSTATUS）を消す</summary>
    Public Shared Sub delStartStatus()
        ' Called from both startMenu and endMenu.
        Using db As New clsDB(clsSysMst.ctlConfigData, False)
            db.setSQL(sqlBT4MenuMenu.delStartStatus)
            db.setParam(sqlBT4MenuMenu.prmHOST_NM, clsDB.Enum_dbType.dbNVarChar)
            db.setVal(sqlBT4MenuMenu.prmHOST_NM, clsConst.CST_HOST_NM)
            db.execNonQuery()
        End Using
    End Sub

    ''' <summary>メニュー終了：起動状況を消し、ログを止める（残りを書き出す）</summary>
    Public Shared Sub endMenu()
        Try
            ' The delete is skipped when no user ever logged in.
            If clsSysMst.getLoginId() IsNot Nothing Then delStartStatus()
            log("endMenu", "終了")
        Finally
            If ctlLog IsNot Nothing Then ctlLog.logStop()
            ctlLog = Nothing
        End Try
    End Sub

    Public Shared Sub log(ByVal pos As String, ByVal str As String)
        If ctlLog IsNot Nothing Then ctlLog.logOut(clsSysMst.logLevel.NRM, CST_GRP_ID, CST_FNC_CD, pos, Nothing, Nothing, str)
    End Sub

End Class
