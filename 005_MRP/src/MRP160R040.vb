' Builds the work data for a managed-items list that includes loan information, on top of the work
' data the base class builds. setWorkData first runs the base step. Then, only when the second
' work flag is set, it rebuilds MTW_SEARCH_LEND for this host. It does this by preparing and
' running a DELETE and then an INSERT through setSql2 on the same clsDB instance. The INSERT reads
' the rows already in MTW_SEARCH_LENDITM for the host, so those rows must exist before this step
' runs.
Imports System.Windows.Forms
Imports TELREMEX
''' <summary>
''' 診療情報管理クラス: 管理物情報一覧表（貸出情報有）
''' </summary>
Public Class MRP160R040
    Inherits MRP160R000

    Private Const CST_LOG_CLASS As String = "管理物情報一覧表（貸出情報有）"

    ''' <summary>
    ''' When False, setWorkData stops after the base step and leaves MTW_SEARCH_LEND as it was,
    ''' including any earlier rows for this host.
    ''' </summary>
    Private pMakeWork2 As Boolean = False

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The base Dispose is called, and the flag is cleared, only on the disposing path.
        If disposing Then
            MyBase.Dispose(disposing)
            ' Assigning Nothing to a Boolean sets it to False.
            Me.pMakeWork2 = Nothing
        End If
    End Sub

    ''' <summary>コンストラクタ</summary>
    ''' <param name="pForm">呼出元FORM</param>
    ''' <param name="pPrint">True:用紙出力, False:Excel出力</param>
    ''' <param name="pDgv">検索用データグリッドビュー</param>
    ''' <param name="pTitle">印刷用タイトル</param>
    ''' <param name="pPrivacy">個人情報保護FLG</param>
    ''' <param name="pMakeWork">ワークデータ作成FLG</param>
    ''' <param name="pLendItem">貸出物コード</param>
    ''' <param name="pLendUnit">貸出単位</param>
    ''' <param name="pMakeWork2">ワークデータ作成FLG2</param>
    Public Sub New(pForm As frmBase, _
                   pPrint As Boolean, _
                   pDgv As DataGridView, _
                   pTitle As String, _
                   pPrivacy As Boolean, _
                   pMakeWork As Boolean, _
                   pLendItem As String, _
                   pLendUnit As String, _
                   pMakeWork2 As Boolean)
        '規定処理
        MyBase.New(pForm, pPrint, pDgv, pTitle, pPrivacy, pMakeWork, pLendItem, pLendUnit)
        ' Kept for setWorkData, which reads it after the base work data has been made.
        Me.pMakeWork2 = pMakeWork2
    End Sub

    ''' <summary>貸出情報取得（ワークデータ作成）</summary>
    Protected Enum ENUM_SQLTYPE2 As Byte
        ''' <summary>ワークデータ削除</summary>
        DEL = 0
        ''' <summary>ワークデータ追加</summary>
        INS = 1
    End Enum

    ''' <summary>SQL文/パラメータ設定（ワークデータ作成）</summary>
    ''' <param name="db">clsDBインスタンス</param>
    ''' <param name="type">SQLタイプ</param>
    Private Sub setSql2(ByVal db As clsDB, ByRef type As ENUM_SQLTYPE2)
        ' The START message is logged at debug level before the SQL is chosen, so it appears even
        ' for an unknown type.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                        Me.GetType().Assembly.GetName().Name, _
                        Me.GetType().Name, _
                        "setSql2", _
                        "診療情報管理", _
                        CST_LOG_CLASS, _
                        "SQL文/パラメータ設定 START")
        ' The catch only rethrows, so any failure reaches the caller with its original stack.
        Try
            With db
                Select Case type
                    Case ENUM_SQLTYPE2.DEL
                        ' Only this host's rows are removed, so work data of other hosts in the
                        ' shared table stays untouched.
                        .setSQL("DELETE FROM MTW_SEARCH_LEND " & _
                                 "WHERE HOST_NM = @HOST_NM", _
                                False)

                    Case ENUM_SQLTYPE2.INS
                        ' Copies the open loans of each item listed in MTW_SEARCH_LENDITM for
                        ' this host. DSPORDER is renumbered from 1 in w.DSPORDER order; for
                        ' example, work orders 4, 9, 15 become 1, 2, 3. Two loans on one item
                        ' take two consecutive numbers. An item with no loan at all, or whose
                        ' loans are all returned, gets no row.
                        Dim strSQL As String = _
                                "INSERT INTO MTW_SEARCH_LEND " & _
                                      "(" & _
                                      " HOST_NM" & _
                                      ",DSPORDER" & _
                                      ",PATIENT_NO" & _
                                      ",HSP_HISTORY_NO" & _
                                      ",CH_NO" & _
                                      ",LENDITEM_CD" & _
                                      ",LENDSERIAL_NO" & _
                                      ",SLIP_CD" & _
                                      ",LENDAIM_CD" & _
                                      ",LCT_CD" & _
                                      ",ISSUE_DT" & _
                                      ",EXPECTBACK_DT" & _
                                      ",URGEDBACK_DT" & _
                                      ",BACK_DT" & _
                                      ",BORROWER_DIV" & _
                                      ",BORROWER_CD" & _
                                      ",BORROWER_NM" & _
                                      ",TAKER_DIV" & _
                                      ",TAKER_CD" & _
                                      ",TAKER_NM" & _
                                      ",LASTUPDUSER_CD" & _
                                      ",LASTUPD_DT" & _
                                     ")" & _
                                "SELECT" & _
                                 " w.HOST_NM" & _
                                ",ROW_NUMBER() OVER(ORDER BY w.DSPORDER) AS DSPORDER" & _
                                ",l.PATIENT_NO" & _
                                ",l.HSP_HISTORY_NO" & _
                                ",l.CH_NO" & _
                                ",l.LENDITEM_CD" & _
                                ",l.LENDSERIAL_NO" & _
                                ",l.SLIP_CD" & _
                                ",l.LENDAIM_CD" & _
                                ",l.LCT_CD" & _
                                ",l.ISSUE_DT" & _
                                ",l.EXPECTBACK_DT" & _
                                ",l.URGEDBACK_DT" & _
                                ",l.BACK_DT" & _
                                ",l.BORROWER_DIV" & _
                                ",l.BORROWER_CD" & _
                                ",l.BORROWER_NM" & _
                                ",l.TAKER_DIV" & _
                                ",l.TAKER_CD" & _
                                ",l.TAKER_NM" & _
                                ",@LASTUPDUSER_CD" & _
                                ",@LASTUPD_DT" & _
                                "  FROM MTW_SEARCH_LENDITM AS w" & _
                                "  INNER JOIN LORRIRIA_LEND		 AS l" & _
                                "	 ON w.PATIENT_NO		= l.PATIENT_NO" & _
                                "									AND w.HSP_HISTORY_NO	= l.HSP_HISTORY_NO" & _
                                "									AND w.CH_NO				= l.CH_NO" & _
                                "									AND w.LENDITEM_CD		= l.LENDITEM_CD" & _
                          " WHERE w.HOST_NM = @HOST_NM  " & _
                                " AND l.BACK_DT IS NULL"
                        .setSQL(strSQL, False)

                    ' Any value other than DEL or INS returns before any parameter is set, leaving
                    ' the db command as it was.
                    Case Else
                        Exit Sub
                End Select
                ' All three parameters are set whatever the type, though only the INSERT text
                ' refers to the last two.
                .setParam("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@HOST_NM", clsConst.CST_HOST_NM)
                .setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId())
                .setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                ' The time is taken on each call, so every row inserted by one INSERT shares one
                ' timestamp.
                .setVal("@LASTUPD_DT", System.DateTime.Now)
            End With

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>ワークデータ作成 登録</summary>
    ''' <param name="db">clsDBインスタンス</param>
    ''' <returns>True:成功　False:失敗</returns>
    Protected Overloads Overrides Function setWorkData(ByVal db As clsDB) As Boolean
        ' If the base work data fails, False is returned at once, with no log and no loan work
        ' data.
        If Not MyBase.setWorkData(db) Then
            Return False
        End If
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                 Me.GetType().Assembly.GetName().Name, _
                 Me.GetType().Name, _
                 "setWorkData", _
                 "診療情報管理", _
                 CST_LOG_CLASS, _
                 "ワークデータ作成 START")
        Try
            ' The flag is checked after the base step has already succeeded, so False still gives
            ' a successful result.
            If Not Me.pMakeWork2 Then
                Return True
            End If

            ' GetValues returns the values sorted by number, so DEL (0) runs before INS (1).
            ' Running the step again therefore replaces this host's rows instead of duplicating
            ' them.
            For Each type As ENUM_SQLTYPE2 In [Enum].GetValues(GetType(ENUM_SQLTYPE2))
                Call Me.setSql2(db, type)
                ' Each statement runs right after setSql2 has loaded it into db. If the INSERT
                ' throws, the DELETE has already run, and the exception leaves this host's
                ' MTW_SEARCH_LEND rows emptied.
                db.execNonQuery(False)
            Next
            ' True means the base step, the DELETE and the INSERT all finished without an
            ' exception.
            Return True
        Catch ex As Exception
            ' Rethrown unchanged, so a failure here never comes back as False.
            Throw
        End Try
    End Function

End Class
