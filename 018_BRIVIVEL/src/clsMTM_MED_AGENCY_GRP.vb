' Reads and writes the medical-agency group master MTM_MED_AGENCY_GRP, following the same pattern
' as the agency master class. The single-row read, the delete and the insert/update use a clsDB
' owned by the caller, and the parameterless single-row read opens its own and delegates. chkParam
' stops a blank group code before any SQL runs. The list read returns every group ordered by code
' in a DataTable, and writes stamp the login ID and current time into the audit columns.
Option Strict On
Option Explicit On
Imports System.Data.SqlClient
Imports TELREMEX

Public NotInheritable Class clsMTM_MED_AGENCY_GRP
    Implements IDisposable
#Region " IDisposable Support "
    ' オブジェクトが既に破棄されているかどうかを検出するには
    Protected disposed As Boolean

    ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
    Protected Overloads Sub Dispose(ByVal disposing As Boolean)
        ' No resources are held, so only the flag is set.
        If Not disposed Then
            If disposing Then
            End If
        End If
        disposed = True
    End Sub

#Region " IDisposable Support "
    ' Visual Basic によって追加された疑いを最初に提供する Dispose メソッド
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の
        ' Dispose(ByVal disposing As Boolean) に追加します。
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region
#End Region

    '****************************************************
    'インスタンス
    '****************************************************
    Public Sub New()
        '初期化
        Me.disposed = False
    End Sub

    ''' <summary>
    ''' パラメータチェック
    ''' </summary>
    ''' <param name="pMed_Grp_cd">医療機関グループCD</param>
    ''' <returns>チェック結果(True:OK/False:NG)</returns>
    Private Function chkParam(ByVal pMed_Grp_cd As String) As Boolean

        Try

            ' Returns False for Nothing, an empty string or whitespace only, for example "  ", and
            ' True otherwise.
            Return Not String.IsNullOrWhiteSpace(pMed_Grp_cd)

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 医療機関グループマスタ情報取得
    ''' </summary>
    ''' <param name="pMed_Grp_cd">医療機関グループCD</param>
    Public Function getMED_AGENCY_GRPOneRec(ByVal pMed_Grp_cd As String) As datMTM_MED_AGENCY_GRP_OneRec

        Try
            'データベースオープン
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' db is disposed as the Return leaves the Using block. Nothing comes back for a
                ' blank code or a code with no row.
                Return getMED_AGENCY_GRPOneRec(db, pMed_Grp_cd)

            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 医療機関グループマスタ情報から１レコード取得
    ''' </summary>
    ''' <param name="db">データベースオブジェクト</param>
    ''' <param name="pMed_Grp_cd">医療機関グループCD</param>
    ''' <returns>検索結果(NULL:該当なし)</returns>
    Public Function getMED_AGENCY_GRPOneRec(ByVal db As clsDB _
                                         , ByVal pMed_Grp_cd As String) As datMTM_MED_AGENCY_GRP_OneRec

        Dim datlist As System.Collections.ArrayList = Nothing
        Dim dataCnt As Long = 0
        ' Stays Nothing when chkParam fails, so a blank group code returns Nothing without any
        ' query.
        Dim returnValue As datMTM_MED_AGENCY_GRP_OneRec = Nothing

        Try
            datlist = New System.Collections.ArrayList()

            '入力パラメータチェック
            If Me.chkParam(pMed_Grp_cd) = True Then

                '----------------------------------
                'SQLの作成（ベース部分）
                '----------------------------------
                db.setSQL("SELECT MED_AGENCY_GRP_CD,MED_AGENCY_GRP_NM,DSPORDER, LASTUPDUSER_CD, LASTUPD_DT " &
                                  "FROM MTM_MED_AGENCY_GRP WHERE MED_AGENCY_GRP_CD = @MED_AGENCY_GRP_CD", False)

                ' Queries only the group table, with no joins, and binds the group code as an
                ' NVarChar parameter.
                db.setParam("@MED_AGENCY_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                db.setVal("@MED_AGENCY_GRP_CD", pMed_Grp_cd)

                'SQL実行
                dataCnt = db.execQuery(GetType(datMTM_MED_AGENCY_GRP_OneRec), datlist, True)

                ' Only the first object built by execQuery is returned; a count of 0 yields
                ' Nothing.
                If dataCnt > 0 Then
                    returnValue = CType(datlist(0), datMTM_MED_AGENCY_GRP_OneRec)
                Else
                    returnValue = Nothing
                End If

            End If

            Return returnValue

        Catch ex As Exception
            Throw
        Finally
            If datlist IsNot Nothing Then datlist = Nothing

        End Try

    End Function

    ''' <summary>
    ''' すべての医療機関グループマスタ情報を取得
    ''' （メニュー一覧用情報を取得）
    ''' </summary>
    Public Function getMED_AGENCY_GRP() As DataTable

        Try
            '----------------------------------
            'データ部品作成
            '----------------------------------
            Dim dt As New DataTable

            '----------------------------------
            'SQLの作成（ベース部分）
            '----------------------------------
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                ' With a single table, DSPORDER keeps its own name here, whereas the agency list
                ' exposes the group order as GRP_DSPORDER. Rows are ordered by group code.
                db.setSQLDa("SELECT MED_AGENCY_GRP_CD,MED_AGENCY_GRP_NM,DSPORDER, LASTUPDUSER_CD, LASTUPD_DT " &
                             "FROM MTM_MED_AGENCY_GRP ORDER BY MED_AGENCY_GRP_CD", False)

                '----------------------------------
                'SQL実行
                '----------------------------------
                db.execQueryDa(dt)
            End Using

            '----------------------------------
            '戻り
            '----------------------------------
            Return dt

        Catch ex As Exception
            Throw

        End Try

    End Function

    ''' <summary>
    ''' 医療機関グループマスタ情報を削除
    ''' </summary>
    ''' <param name="pMed_Grp_cd">医療機関グループCD</param>
    Public Sub execDelMED_AGENCY_GRP_Patient(ByVal db As clsDB _
                                        , ByVal pMed_Grp_cd As String)

        ' The log line is written before the check, so blank-code calls are logged too.
        clsSysMst.logEx(clsSysMst.logLevel.DBG,
                        Me.GetType().Assembly.GetName().Name,
                        Me.GetType().Name,
                        System.Reflection.MethodInfo.GetCurrentMethod().Name,
                        "共通基盤", "医療機関グループマスタ情報アクセスクラス", "医療機関グループマスタ１情報を削除 Start")

        Try
            '入力パラメータチェック
            If Me.chkParam(pMed_Grp_cd) = True Then

                '----------------------------------
                'SQLの作成（ベース部分）
                '----------------------------------
                db.setSQL("DELETE FROM MTM_MED_AGENCY_GRP " & "WHERE MED_AGENCY_GRP_CD = @MED_AGENCY_GRP_CD", False)
                ' Removes only the group row. Agencies that still carry this group code are left
                ' in place, and the agency queries' LEFT JOIN then returns them with a null group
                ' name.
                db.setParam("@MED_AGENCY_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                db.setVal("@MED_AGENCY_GRP_CD", pMed_Grp_cd)

                '----------------------------------
                'SQL実行（削除）
                '----------------------------------
                db.execNonQuery(False)

            End If

        Catch ex As Exception
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' 医療機関グループマスタ情報１データの追加
    ''' </summary>
    ''' <param name="UpdFlg">True:修正/False:新規登録</param>
    Public Function execInsUpdMTM_MED_AGENCY_GRP_OneRec(ByVal db As clsDB _
                            , ByVal MED_AGENCY_GRPRec As datMTM_MED_AGENCY_GRP_OneRec _
                            , ByVal UpdFlg As Boolean) As Object

        ' The five parameter names are shared by both statements. The group code is bound in both
        ' cases but sits only in the WHERE clause of the UPDATE, so an update never changes the
        ' key.
        Const KEY_MED_AGENCY_GRP_CD As String = "@MED_AGENCY_GRP_CD" '医療機関グループCD
        Const KEY_MED_AGENCY_GRP_NM As String = "@MED_AGENCY_GRP_NM" '医療機関グループ名称
        Const KEY_DSPORDER As String = "@DSPORDER" '表示順
        Const KEY_LASTUPDUSER_CD As String = "@LASTUPDUSER_CD" '最終更新者CD
        Const KEY_LASTUPD_DT As String = "@LASTUPD_DT" '最終更新日時

        clsSysMst.logEx(clsSysMst.logLevel.DBG,
                        Me.GetType().Assembly.GetName().Name,
                        Me.GetType().Name,
                        System.Reflection.MethodInfo.GetCurrentMethod().Name,
                        "共通基盤", "医療機関グループマスタ情報アクセスクラス", "医療機関グループマスタ情報１データを追加します Start")

        ' With UpdFlg True, the name, order and audit columns of an existing group are updated;
        ' with False, a new row is inserted. No blank-code check is made here.
        Try
            '----------------------------------
            'SQLの作成（ベース部分）
            '----------------------------------
            If UpdFlg = True Then
                '修正
                db.setSQL("UPDATE MTM_MED_AGENCY_GRP " &
                          "SET  MED_AGENCY_GRP_NM=" & KEY_MED_AGENCY_GRP_NM & "," &
                                "DSPORDER=" & KEY_DSPORDER & "," &
                                "LASTUPDUSER_CD=" & KEY_LASTUPDUSER_CD & "," &
                                "LASTUPD_DT=" & KEY_LASTUPD_DT &
                          " WHERE MED_AGENCY_GRP_CD=" & KEY_MED_AGENCY_GRP_CD, False)
            Else
                '新規追加
                db.setSQL("INSERT INTO MTM_MED_AGENCY_GRP (" &
                            " MED_AGENCY_GRP_CD, MED_AGENCY_GRP_NM, DSPORDER, LASTUPDUSER_CD, LASTUPD_DT" &
                            ") VALUES (" &
                            KEY_MED_AGENCY_GRP_CD & "," &
                            KEY_MED_AGENCY_GRP_NM & "," &
                            KEY_DSPORDER & "," &
                            KEY_LASTUPDUSER_CD & "," &
                            KEY_LASTUPD_DT & ")", False)

            End If
            db.setParam(KEY_MED_AGENCY_GRP_CD, clsDB.Enum_dbType.dbNVarChar)
            db.setVal(KEY_MED_AGENCY_GRP_CD, MED_AGENCY_GRPRec.MED_AGENCY_GRP_CD)
            db.setParam(KEY_MED_AGENCY_GRP_NM, clsDB.Enum_dbType.dbNVarChar)
            db.setVal(KEY_MED_AGENCY_GRP_NM, MED_AGENCY_GRPRec.MED_AGENCY_GRP_NM)

            db.setParam(KEY_DSPORDER, clsDB.Enum_dbType.dbInt)
            ' A missing display order is written as 0. For example, DSPORDER = Nothing stores 0
            ' for both insert and update.
            If MED_AGENCY_GRPRec.DSPORDER.HasValue = True Then
                db.setVal(KEY_DSPORDER, MED_AGENCY_GRPRec.DSPORDER.Value, False)
            Else
                db.setVal(KEY_DSPORDER, 0)
            End If

            db.setParam(KEY_LASTUPDUSER_CD, clsDB.Enum_dbType.dbNVarChar)
            ' The audit columns ignore the record's own values and take the current login ID and
            ' the local time from Now.
            db.setVal(KEY_LASTUPDUSER_CD, clsSysMst.getLoginId())
            db.setParam(KEY_LASTUPD_DT, clsDB.Enum_dbType.dbDateTime)
            db.setVal(KEY_LASTUPD_DT, Now)
            '----------------------------------
            'SQL実行
            '----------------------------------
            Return db.execNonQuery(False)

        Catch ex As Exception
            ' The result of execNonQuery is returned as Object, so callers must convert it
            ' themselves. Errors are rethrown unchanged.
            Throw
        End Try
    End Function

End Class
