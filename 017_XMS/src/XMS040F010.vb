' Shows and saves the hospital-name master (XTM_HSPNAME) on a form derived from XMS000F010. On
' load the form keeps its owner form, sets the report ID and fills its controls from the table
' when the query returns exactly one record. The save button and the F7 key both call UpdProc,
' which checks the required fields and then runs an UPDATE with no WHERE clause, so the values on
' screen are written to every row of the table. On closing, the form sets the close flag, calls
' backForm(False) on the owner form it saved, and then releases that reference.
Imports TELREMEX.clsSysMst
Imports BRIVIVEL.clsReportMastFunc

Public Class XMS040F010
    Inherits XMS.XMS000F010

#Region "==== コンストラクタ ========================================="

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加してください。

    End Sub

#End Region

#Region "==== フィールド =========================================="

    ''' <summary>
    ''' Owner form, set by the load handler and used by the closing handler to call backForm(False).
    ''' It stays Nothing if the cast in Load fails, and it is cleared in the closing handler's
    ''' Finally block.
    ''' </summary>
    Private pFrm As TELREMEX.frmBase
#End Region

#Region "==== フォームイベント =========================================="

    ''' <summary>
    ''' フォームロード処理_病院名マスタ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub XMS040F010_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles MyBase.Load

        ' Skips all setup once the form has already been disposed, so no query runs and no owner
        ' cast is tried for a dead form.
        If Me.IsDisposed = True Then
            Return
        End If

        log(logLevel.NRM, "XMS040F010_Load", "病院名マスタ画面＿初期設定 Start")

        ' Any failure here is reported and the screen is cancelled. If Owner is not an
        ' TELREMEX.frmBase, the DirectCast throws and ends up here.
        Try
            '呼び出し元フォームをメンバー変数に退避
            pFrm = DirectCast(Me.Owner, TELREMEX.frmBase)

            '帳票ID設定
            pRepId = Enum_ReportId.eXMS040R010

            ' Called only after pFrm and pRepId are set. If the query does not return exactly one
            ' record, the controls keep their designer values.
            Call SelXTM_HSPNAME()

        Catch ex As Exception

            '例外が発生した時の処理
            Call ErrorProc(ex, True)

            Call Me.CancelProc()

        End Try

    End Sub

    ''' <summary>
    ''' 閉じるボタン処理_病院名マスタ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub XMS040F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) _
    Handles MyBase.FormClosing

        log(logLevel.NRM, "XMS040F010_FormClosing", "病院名マスタ画面＿閉じる Start")

        Try
            ' The close flag is set before control goes back to the owner form.
            setCloseFlg()

            pFrm.backForm(False)

        Catch ex As Exception

            '例外が発生した時の処理
            Call ErrorProc(ex, True)

        Finally

            pFrm = Nothing

        End Try

    End Sub

#End Region

#Region "==== ボタンクリックイベント =========================================="

    ''' <summary>
    ''' 保存ボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn006XMS000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btn006XMS000F010.Click

        log(logLevel.NRM, "btn006XMS000F010_Click", "保存ボタンクリック Start")

        Try
            ' UpdProc rethrows every exception, so this handler is the point where errors from
            ' validation, the UPDATE or the commit are reported.
            Call UpdProc()

        Catch ex As Exception

            Call ErrorProc(ex, True)

        End Try

    End Sub

#End Region

#Region "==== 登録ボタン押下処理 ========================================="

    ''' <summary>
    ''' 登録ボタン押下処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdProc()

        log(logLevel.DBG, "UpdProc", "病院名登録・更新処理 Start")

        Try

            ' ChkData returns True only when no input errors were found. Otherwise it has already
            ' called nextErrForm, and nothing is written.
            If ChkData() = True Then

                Call UpdXTM_HSPNAME()

                ' Focus moves to the hospital code box only after a save that raised no exception.
                Call Me.txt002XMS040F010.Select()

                Call showMsg("I0004")

            End If

        Catch ex As Exception

            Throw

        End Try

    End Sub

    ''' <summary>
    ''' 入力チェック
    ''' </summary>
    ''' <returns>true:OK , false:NG</returns>
    ''' <remarks></remarks>
    Private Function ChkData() As Boolean

        log(logLevel.DBG, "ChkData", "入力チェック Start")

        Dim psRtn As Boolean = False

        Try

            ' Only the hospital name (txt004) and the bed count (num016) are required, and the
            ' label texts name them in the error list. All other fields may be empty and are saved
            ' as empty text.
            If String.IsNullOrEmpty(txt004XMS040F010.Text) = True Then
                Call addErrList("E0001", txt004XMS040F010.Name, lbl003XMS040F010.Text, Nothing)
            End If

            If String.IsNullOrEmpty(num016XMS040F010.Text) = True Then
                Call addErrList("E0001", num016XMS040F010.Name, lbl015XMS040F010.Text, Nothing)
            End If

            ' If either check added an entry, nextErrForm runs and control falls through to the
            ' final Return. That Return gives back psRtn, which is still False.
            If getErrCount() > 0 Then

                Call nextErrForm()

            Else
                'エラー無し
                Return True
            End If

        Catch ex As Exception

            Throw

        End Try

        ' This is reached only on the error path. The success path has already returned True.
        Return psRtn

    End Function

    ''' <summary>
    ''' 病院名マスタ更新処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdXTM_HSPNAME()

        log(logLevel.DBG, "UpdXTM_HSPNAME", "病院名マスタ更新 Start")

        Dim psAL As ArrayList

        Try

            psAL = New ArrayList

            ' A new connection object is created for each save and is disposed in the inner
            ' Finally block, whether the save succeeds or fails.
            Dim psDB As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
            Dim psRtn As Integer

            Try

                psDB.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)

                'ＳＱＬを設定する
                psDB.setSQL("UPDATE XTM_HSPNAME SET" & _
                            " HSP_CD=@HSP_CD" & _
                            ",HSP_NM=@HSP_NM" & _
                            ",ZIP_CD=@ZIP_CD" & _
                            ",ADDRESS_NM=@ADDRESS" & _
                            ",DPM_NM=@DPM_NM" & _
                            ",TELNUMBER=@TELNUMBER" & _
                            ",FAXNUMBER=@FAXNUMBER" & _
                            ",BEDCOUNT=@BEDCOUNT" & _
                            ",LASTUPDUSER_CD=@LASTUPDUSER_CD" & _
                            ",LASTUPD_DT=@LASTUPD_DT", False)

                'パラメータに型を設定する
                psDB.setParam("@HSP_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                psDB.setParam("@HSP_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                psDB.setParam("@ZIP_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                psDB.setParam("@ADDRESS", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                psDB.setParam("@DPM_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                psDB.setParam("@TELNUMBER", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                psDB.setParam("@FAXNUMBER", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                psDB.setParam("@BEDCOUNT", TELREMEX.clsDB.Enum_dbType.dbNumeric)
                psDB.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                psDB.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)

                'パラメータにデータを設定する
                psDB.setVal("@HSP_CD", txt002XMS040F010.Text)
                psDB.setVal("@HSP_NM", txt004XMS040F010.Text)
                psDB.setVal("@ZIP_CD", msk006XMS040F010.Text)
                psDB.setVal("@ADDRESS", txt008XMS040F010.Text)
                psDB.setVal("@DPM_NM", txt010XMS040F010.Text)
                psDB.setVal("@TELNUMBER", txt012XMS040F010.Text)
                psDB.setVal("@FAXNUMBER", txt014XMS040F010.Text)
                ' The bed count is passed as control text to a numeric parameter. ChkData only
                ' ensures it is not empty, so any conversion is left to clsDB.
                psDB.setVal("@BEDCOUNT", num016XMS040F010.Text)
                ' The user and time stamp are taken at save time, not from the record that was
                ' loaded.
                psDB.setVal("@LASTUPDUSER_CD", getLoginId())
                psDB.setVal("@LASTUPD_DT", Date.Now())

                ' The return value of execNonQuery is kept in psRtn and checked only after the
                ' commit below.
                psRtn = psDB.execNonQuery(False)

                psDB.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)

                ' Because the commit has already run, a result of 0 raises the exception after the
                ' transaction has been committed. The Catch block then rolls back only if statTran
                ' still reports an open transaction.
                If psRtn = 0 Then
                    Throw New ApplicationException("病院名データの更新に失敗しました。")
                End If

                If psRtn <> 1 Then
                    Exit Sub
                End If

            Catch ex As Exception

                ' The rollback depends on statTran, so a failure before Begin, or after a
                ' completed commit, does not trigger a second transaction call.
                If psDB.statTran() = True Then
                    'トランザクション中にエラーが発生した時にはロールバック
                    Call psDB.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                End If

                Throw

            Finally

                If psDB Is Nothing = False Then
                    psDB.Dispose()
                End If

            End Try

        Catch ex As Exception

            Throw

        Finally

            psAL = Nothing

        End Try

    End Sub

#End Region

#Region "==== 表示処理（検索処理）================================================"
    ''' <summary>
    ''' 病院名マスタ選択
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SelXTM_HSPNAME()

        log(logLevel.DBG, "SelXTM_HSPNAME", "使用者マスタ表示 Start")

        Dim psAL As ArrayList

        Try

            psAL = New ArrayList

            ' A separate connection is opened for the read. There is no transaction here, and the
            ' Finally block disposes the connection.
            Dim psDB As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
            Dim psRtn As Integer
            Try

                'ＳＱＬを設定する
                psDB.setSQL("SELECT" & _
                            " HSP_CD" & _
                            ",HSP_NM" & _
                            ",ZIP_CD" & _
                            ",ADDRESS_NM AS ADDRESS" & _
                            ",DPM_NM" & _
                            ",TELNUMBER" & _
                            ",FAXNUMBER" & _
                            ",BEDCOUNT" & _
                            " FROM XTM_HSPNAME", False)

                ' execQuery fills psAL with datXMS040F010_Rec instances. ADDRESS_NM is aliased as
                ' ADDRESS in the SELECT so that the column matches the record's ADDRESS member.
                ' Only a result of 1 lets the controls be filled: an empty table or two rows
                ' leaves them unchanged.
                psRtn = psDB.execQuery(GetType(datXMS040F010_Rec), psAL, True)

                If psRtn <> 1 Then
                    Exit Sub
                End If

                '画面に値を設定する
                Me.txt002XMS040F010.Text = DirectCast(psAL(0), datXMS040F010_Rec).HSP_CD
                Me.txt004XMS040F010.Text = DirectCast(psAL(0), datXMS040F010_Rec).HSP_NM
                Me.msk006XMS040F010.Text = DirectCast(psAL(0), datXMS040F010_Rec).ZIP_CD
                Me.txt008XMS040F010.Text = DirectCast(psAL(0), datXMS040F010_Rec).ADDRESS
                Me.txt010XMS040F010.Text = DirectCast(psAL(0), datXMS040F010_Rec).DPM_NM
                Me.txt012XMS040F010.Text = DirectCast(psAL(0), datXMS040F010_Rec).TELNUMBER
                Me.txt014XMS040F010.Text = DirectCast(psAL(0), datXMS040F010_Rec).FAXNUMBER
                ' BEDCOUNT is converted with CStr because the numeric control is filled through
                ' its Text property.
                Me.num016XMS040F010.Text = CStr(DirectCast(psAL(0), datXMS040F010_Rec).BEDCOUNT)

            Finally

                If psDB Is Nothing = False Then
                    psDB.Dispose()
                End If

            End Try

        Catch ex As Exception

            Throw

        Finally

            psAL = Nothing

        End Try

    End Sub

#End Region

#Region "==== ファンクションキー処理 =========================================="

    ''' <summary>
    ''' Ｆ７キー押下
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function F7KeyProc() As Boolean

        log(logLevel.NRM, "F7KeyProc", "Ｆ７キー押下 Start")

        Try

            ' The base form's F7 handling runs first, and then the same save path as the save
            ' button. Exceptions are not reported here but rethrown to the caller.
            Call MyBase.F7KeyProc()

            Call UpdProc()

        Catch ex As Exception

            Throw

        End Try

        ' True is returned even when ChkData rejected the input, because UpdProc does not report
        ' whether it saved anything.
        Return True

    End Function


#End Region

End Class
