' Writes the edit panel's values to the LORRIRIA_CARE rows picked by the current search, inside
' one transaction. UpdProc overrides the base class method and opens a transaction around updData,
' then commits. On a SqlException it rolls back, logs the error and shows E0013 with the driver
' message; other exceptions propagate. updData builds a single UPDATE whose optional SET columns
' depend on three radio buttons, then binds values read from the form's text boxes, labels and
' MngDiv.
Imports System.Data.SqlClient
Imports TELREMEX

Public Class MSR080F030
    Inherits MSR.MSR000F040

#Region "コンストラクタ"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal pDgv As DataGridView)

        '画面デザイナー作成時の関数
        InitializeComponent()

        'グリッドをセットする
        MyBase.dgvList = pDgv
    End Sub

#End Region

#Region "メソッド"

    ''' <summary>
    ''' テーブルデータを更新する
    ''' </summary>
    ''' <param name="db">ターゲットDBオブジェクト</param>
    ''' <returns>True:正常終了,False:異常終了</returns>
    ''' <remarks>[呼出元] UpdProc </remarks>
    Private Function updData(ByVal db As clsDB) As Boolean

        Me.log(clsSysMst.logLevel.NRM, "updData", "テーブルデータ更新 START")

        ' Starts as Nothing; if no optional radio button is checked it stays Nothing, and the
        ' Replace below removes the @@SQL_REPSET@@ token, leaving only the fixed SET columns.
        Dim strUpdSql As String = Nothing

        Try
            ' Each fragment begins with a comma because it is spliced in right after the
            ' DIGS3_GRP_CD assignment; with rdo015 and rdo030 checked, the token becomes "
            ' ,c.CARE_NM = @CARE_NM ,c.SCORE_CD = @SCORE_CD".
            If Me.rdo015MSR000F040.Checked = True Then
                strUpdSql &= " ,c.CARE_NM                             = @CARE_NM"
            End If

            If Me.rdo030MSR000F040.Checked = True Then
                strUpdSql &= " ,c.SCORE_CD                            = @SCORE_CD"
            End If

            ' MNG_DIV and MNG_NO are written only as a pair, both gated by rdo003.
            If CType(Me.rdo003MSR000F040, System.Windows.Forms.RadioButton).Checked = True Then
                strUpdSql &= " ,c.MNG_DIV                             = @MNG_DIV" _
                           & " ,c.MNG_NO                              = @MNG_NO"
            End If

            ' A care row is updated only when all four keys match a work row, with SERIAL_NO
            ' mapped to CARE_SERIAL_NO; LASTUPD_DT and LASTUPDUSER_CD are set on every run.
            With db
                ' Only LORRIRIA_CARE rows matched in MTW_SEARCH_WORK for this host are updated. Records
                ' searched on other machines are left alone.
                .setSQL((" UPDATE c SET" _
                                     & "    c.ICD9CM_CD                         = @ICD9CM_CD" _
                                     & "   ,c.L_GRP_CD                          = @L_GRP_CD" _
                                     & "   ,c.M_GRP_CD                          = @M_GRP_CD" _
                                     & "   ,c.DIGS3_GRP_CD                      = @DIGS3_GRP_CD" _
                                     & "@@SQL_REPSET@@" _
                                     & "   ,c.LASTUPD_DT                        =@LASTUPD_DT" _
                                     & "   ,c.LASTUPDUSER_CD                    =@LASTUPDUSER_CD" _
                                     & "  FROM MTW_SEARCH_WORK" _
                                     & "  INNER JOIN LORRIRIA_CARE AS c" _
                                     & "    ON MTW_SEARCH_WORK.PATIENT_NO       = c.PATIENT_NO" _
                                     & "   AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = c.HSP_HISTORY_NO" _
                                     & "   AND MTW_SEARCH_WORK.CH_NO            = c.CH_NO" _
                                     & "   AND MTW_SEARCH_WORK.SERIAL_NO        = c.CARE_SERIAL_NO" _
                                     & " WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM"). _
                                      Replace("@@SQL_REPSET@@", strUpdSql), False)

                ' The LASTUPD_DT, LASTUPDUSER_CD and HOST_NM placeholders are not bound in this
                ' method, so setParamater must run before execNonQuery.
                Me.setParamater(db)

                ' All eight parameters are declared and valued whether or not their optional SET
                ' clause made it into the statement.
                .setParam("@ICD9CM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)                          'CD_枠
                .setParam("@L_GRP_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)                           'グループコード
                .setParam("@M_GRP_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)                           'グループコード
                .setParam("@DIGS3_GRP_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)                       'グループコード
                .setParam("@CARE_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)                            'ケア名称
                .setParam("@SCORE_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)                           '診療報酬_コード
                .setParam("@MNG_DIV", TELREMEX.clsDB.Enum_dbType.dbNVarChar)                            '職員管理表区分
                .setParam("@MNG_NO", TELREMEX.clsDB.Enum_dbType.dbInt)                             '職員管理表番号

                .setVal("@ICD9CM_CD", Me.txt009MSR000F040.Text)
                .setVal("@L_GRP_CD", Me.lbl017MSR000F040.Text)
                .setVal("@M_GRP_CD", Me.lbl020MSR000F040.Text)
                .setVal("@DIGS3_GRP_CD", Me.lbl023MSR000F040.Text)
                .setVal("@CARE_NM", Me.txt011MSR000F040.Text)
                .setVal("@SCORE_CD", Me.txt026MSR000F040.Text)
                .setVal("@MNG_DIV", Me.MngDiv)
                .setVal("@MNG_NO", Me.msk007MSR000F040.Text)
                .execNonQuery(False)

            End With

            ' Failures throw rather than return False, so UpdProc learns of errors through its
            ' Catch blocks.
            Return True

        Catch ex As Exception
            Throw

        End Try

    End Function

    ''' <summary>
    ''' データ更新処理
    ''' </summary>
    ''' <param name="db">ターゲットDBオブジェクト</param>
    ''' <returns>True:正常終了,False:異常終了</returns>
    ''' <remarks>[呼出元] BtnEntryClick</remarks>
    Protected Overrides Function UpdProc(ByVal db As clsDB) As Boolean

        Me.log(clsSysMst.logLevel.NRM, "UpdProc", "データ更新処理 START")

        Dim msg As String = Nothing

        Try

            ' Built before the transaction so the E0013 message can name the screen's subject
            ' label if the update fails.
            msg = Me.lbl001MSR000F040.Text & "情報を処理中、更新"

            Me.showMsgBar("I0022", frmBase.Enum_MsgIcon.None, Me.lbl001MSR000F040.Text, Nothing)
            ' Everything from here to Commit runs as one unit on db.
            db.ctlTran(clsDB.Enum_TranMode.Begin, False)

            If Me.updData(db) Then
                db.ctlTran(clsDB.Enum_TranMode.Commit, False)
            Else
                db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
            End If

            ' Returned after the commit; the Finally block still runs and clears the message bar.
            Return True

        Catch ex As SqlException
            ' Rolls back first so the failed update leaves no partial changes before the error is
            ' logged and shown to the user.
            If db.statTran Then
                db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
            End If

            'ログファイルへエラー出力
            ErrorProc(ex, False)

            '処理時のエラーメッセージを編集
            Me.showMsg("E0013", msg, ex.Message)

            ' False tells the caller the update failed; E0013 has already been shown to the user.
            Return False

        Catch ex As Exception
            ' Non-SQL exceptions are rethrown unchanged, and the Finally block then rolls back any
            ' transaction still open.
            Throw

        Finally
            ' Runs on every exit path, so the I0022 progress bar does not stay on screen.
            Me.clearMsgBar()

            ' Rolls back only while statTran still reports an open transaction, which covers a
            ' rethrown exception that escaped before Commit.
            If db.statTran Then
                db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
            End If

        End Try

    End Function

#End Region

End Class
