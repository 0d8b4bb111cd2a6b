' Reads and writes the medical-agency master MTM_MED_AGENCY. The single-row read, the delete and
' the insert/update take a clsDB from the caller, so several statements can run on one open
' connection. The parameterless getMED_AGENCY_OneRec opens its own clsDB and delegates to the
' overload that takes one. Each statement follows the same clsDB order: setSQL, then setParam and
' setVal for each named parameter, then execQuery or execNonQuery. chkParam gates the read and the
' delete, so a blank agency code never reaches the database, while the list read joins group and
' area names into a DataTable.
Option Strict On
Option Explicit On
Imports System.Data.SqlClient
Imports TELREMEX

Public NotInheritable Class clsMTM_MED_AGENCY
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
    ''' ※異常時Throw(入力チェック済を前提)
    ''' </summary>
    ''' <param name="pMed_cd">医療機関CD</param>
    ''' <returns>チェック結果(True:OK/False:NG)</returns>
    Private Function chkParam(ByVal pMed_cd As String) As Boolean

        Try

            ' Returns True for any code with at least one non-whitespace character; Nothing, ""
            ' and "   " all give False.
            Return Not String.IsNullOrWhiteSpace(pMed_cd)

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 医療機関マスタ情報取得
    ''' </summary>
    ''' <param name="pMed_cd">医療機関CD</param>
    Public Function getMED_AGENCY_OneRec(ByVal pMed_cd As String) As datMTM_MED_AGENCY_OneRec

        Try
            'データベースオープン
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' The Return inside Using still disposes db before the result reaches the caller.
                ' The result is Nothing when the code is blank or no row matches.
                Return getMED_AGENCY_OneRec(db, pMed_cd)

            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 医療機関マスタ情報から１レコード取得
    ''' </summary>
    ''' <param name="db">データベースオブジェクト</param>
    ''' <param name="pMed_cd">医療機関CD</param>
    ''' <returns>検索結果(NULL:該当なし)</returns>
    Public Function getMED_AGENCY_OneRec(ByVal db As clsDB _
                                         , ByVal pMed_cd As String) As datMTM_MED_AGENCY_OneRec

        Dim datlist As System.Collections.ArrayList = Nothing
        Dim dataCnt As Long = 0
        ' returnValue starts as Nothing, so a blank code skips the query and this Nothing is
        ' returned.
        Dim returnValue As datMTM_MED_AGENCY_OneRec = Nothing

        Try
            datlist = New System.Collections.ArrayList()

            '入力パラメータチェック
            If Me.chkParam(pMed_cd) = True Then

                '----------------------------------
                'SQLの作成（ベース部分）
                '----------------------------------
                db.setSQL("SELECT AG.MED_AGENCY_CD, AG.MED_AGENCY_NM, " &
                                    " AG.MED_AGENCY_GRP_CD, GRP.MED_AGENCY_GRP_NM, " &
                                    "AG.ZIP_CD, AG.AREA_CD, AR.AREA_NM, " &
                                    " AG.ADDRESS_NM, AG.TELNUMBER, AG.DSPORDER, AG.LASTUPDUSER_CD, AG.LASTUPD_DT " &
                                    " FROM ((MTM_MED_AGENCY AG LEFT JOIN MTM_MED_AGENCY_GRP GRP ON AG.MED_AGENCY_GRP_CD=GRP.MED_AGENCY_GRP_CD ) " &
                                    "LEFT JOIN MTM_AREA AR ON AG.AREA_CD=AR.AREA_CD ) " &
                                    "WHERE MED_AGENCY_CD = @MED_AGENCY_CD", False)
                ' The LEFT JOINs keep an agency whose group or area code has no master row;
                ' MED_AGENCY_GRP_NM and AREA_NM then come back null and the agency is not dropped.
                ' The code is bound as an NVarChar parameter, not spliced into the SQL text.
                db.setParam("@MED_AGENCY_CD", clsDB.Enum_dbType.dbNVarChar)
                db.setVal("@MED_AGENCY_CD", pMed_cd)

                'SQL実行
                dataCnt = db.execQuery(GetType(datMTM_MED_AGENCY_OneRec), datlist, True)

                ' execQuery fills datlist with datMTM_MED_AGENCY_OneRec objects and returns their
                ' count, and only the first is used. For example, a count of 1 returns datlist(0),
                ' and a count of 0 returns Nothing.
                If dataCnt > 0 Then
                    returnValue = CType(datlist(0), datMTM_MED_AGENCY_OneRec)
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
    ''' すべての医療機関情報を取得
    ''' （メニュー一覧用情報を取得）
    ''' </summary>
    Public Function getMED_AGENCY() As DataTable

        Try
            '----------------------------------
            'データ部品作成
            '----------------------------------
            Dim dt As New DataTable

            '----------------------------------
            'SQLの作成（ベース部分）
            '----------------------------------
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                ' Both joined tables have a DSPORDER column, so they are aliased GRP_DSPORDER and
                ' AG_DSPORDER to get distinct DataTable column names. GRP_DSPORDER appears only in
                ' this list query. Rows are ordered by agency code, and each call opens its own
                ' connection.
                db.setSQLDa("SELECT AG.MED_AGENCY_CD, AG.MED_AGENCY_NM, " &
                                    " AG.MED_AGENCY_GRP_CD, GRP.MED_AGENCY_GRP_NM, GRP.DSPORDER AS GRP_DSPORDER, " &
                                    "AG.ZIP_CD, AG.AREA_CD, AR.AREA_NM, " &
                                    " AG.ADDRESS_NM, AG.TELNUMBER, AG.DSPORDER AS AG_DSPORDER, AG.LASTUPDUSER_CD, AG.LASTUPD_DT " &
                                    " FROM ((MTM_MED_AGENCY AG LEFT JOIN MTM_MED_AGENCY_GRP GRP ON AG.MED_AGENCY_GRP_CD=GRP.MED_AGENCY_GRP_CD ) " &
                                    "LEFT JOIN MTM_AREA AR ON AG.AREA_CD=AR.AREA_CD ) " &
                            "ORDER BY MED_AGENCY_CD", False)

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
    ''' 医療機関マスタを削除
    ''' </summary>
    ''' <param name="pMed_cd">医療機関CD</param>
    Public Sub execDelMED_AGENCYPatient(ByVal db As clsDB _
                                        , ByVal pMed_cd As String)

        ' The debug entry is written before the check, so a call with a blank code is still logged
        ' even though nothing is deleted.
        clsSysMst.logEx(clsSysMst.logLevel.DBG,
                        Me.GetType().Assembly.GetName().Name,
                        Me.GetType().Name,
                        System.Reflection.MethodInfo.GetCurrentMethod().Name,
                        "共通基盤", "医療機関マスタ情報アクセスクラス", "医療機関マスタ１情報を削除 Start")

        Try
            '入力パラメータチェック
            If Me.chkParam(pMed_cd) = True Then

                '----------------------------------
                'SQLの作成（ベース部分）
                '----------------------------------
                db.setSQL("DELETE FROM MTM_MED_AGENCY " & "WHERE MED_AGENCY_CD = @MED_AGENCY_CD", False)
                ' Deletes by agency code on the caller's db. A blank code returns without running
                ' any statement, and a code with no row deletes nothing. The value from
                ' execNonQuery is discarded.
                db.setParam("@MED_AGENCY_CD", clsDB.Enum_dbType.dbNVarChar)
                db.setVal("@MED_AGENCY_CD", pMed_cd)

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
    ''' 医療機関情報１データの追加
    ''' </summary>
    ''' <param name="UpdFlg">True:修正/False:新規登録</param>
    Public Function execInsUpdMTM_MED_AGENCY_GRP_OneRec(ByVal db As clsDB _
                            , ByVal MED_AGENCY_Rec As datMTM_MED_AGENCY_OneRec _
                            , ByVal UpdFlg As Boolean) As Integer

        ' The same ten parameter names serve both statements, so the binding block after the If
        ' runs unchanged for UPDATE and INSERT. In the UPDATE, @MED_AGENCY_CD appears only in the
        ' WHERE clause, so the key column itself is never changed.
        Const KEY_MED_AGENCY_CD As String = "@MED_AGENCY_CD" '医療機関CD
        Const KEY_MED_AGENCY_NM As String = "@MED_AGENCY_NM" '医療機関名称
        Const KEY_MED_AGENCY_GRP_CD As String = "@MED_AGENCY_GRP_CD" '医療機関グループCD
        Const KEY_ZIP_CD As String = "@ZIP_CD" '郵便番号
        Const KEY_AREA_CD As String = "@AREA_CD" '地域CD
        Const KEY_ADDRESS_NM As String = "@ADDRESS_NM" '住所
        Const KEY_TELNUMBER As String = "@TELNUMBER" '電話番号
        Const KEY_DSPORDER As String = "@DSPORDER" '表示順
        Const KEY_LASTUPDUSER_CD As String = "@LASTUPDUSER_CD" '最終更新者CD
        Const KEY_LASTUPD_DT As String = "@LASTUPD_DT" '最終更新日時

        clsSysMst.logEx(clsSysMst.logLevel.DBG,
                        Me.GetType().Assembly.GetName().Name,
                        Me.GetType().Name,
                        System.Reflection.MethodInfo.GetCurrentMethod().Name,
                        "共通基盤", "医療機関グループマスタ情報アクセスクラス", "医療機関グループマスタ情報１データを追加します Start")

        ' With UpdFlg True, the row whose MED_AGENCY_CD equals the record's code is updated; with
        ' False, a new row is inserted with all ten columns. Unlike the read and the delete, no
        ' chkParam call is made here.
        Try
            '----------------------------------
            'SQLの作成（ベース部分）
            '----------------------------------
            If UpdFlg = True Then
                '修正
                db.setSQL("UPDATE MTM_MED_AGENCY " &
                          "SET  MED_AGENCY_NM=" & KEY_MED_AGENCY_NM & "," &
                                "MED_AGENCY_GRP_CD=" & KEY_MED_AGENCY_GRP_CD & "," &
                                "ZIP_CD=" & KEY_ZIP_CD & "," &
                                "AREA_CD=" & KEY_AREA_CD & "," &
                                "ADDRESS_NM=" & KEY_ADDRESS_NM & "," &
                                "TELNUMBER=" & KEY_TELNUMBER & "," &
                                "DSPORDER=" & KEY_DSPORDER & "," &
                                "LASTUPDUSER_CD=" & KEY_LASTUPDUSER_CD & "," &
                                "LASTUPD_DT=" & KEY_LASTUPD_DT &
                          " WHERE MED_AGENCY_CD=" & KEY_MED_AGENCY_CD, False)
            Else
                '新規追加
                db.setSQL("INSERT INTO MTM_MED_AGENCY (" &
                            " MED_AGENCY_CD, MED_AGENCY_NM, MED_AGENCY_GRP_CD, ZIP_CD, AREA_CD, ADDRESS_NM, TELNUMBER, DSPORDER, LASTUPDUSER_CD, LASTUPD_DT" &
                            ") VALUES (" &
                            KEY_MED_AGENCY_CD & "," &
                            KEY_MED_AGENCY_NM & "," &
                            KEY_MED_AGENCY_GRP_CD & "," &
                            KEY_ZIP_CD & "," &
                            KEY_AREA_CD & "," &
                            KEY_ADDRESS_NM & "," &
                            KEY_TELNUMBER & "," &
                            KEY_DSPORDER & "," &
                            KEY_LASTUPDUSER_CD & "," &
                            KEY_LASTUPD_DT & ")", False)

            End If
            db.setParam(KEY_MED_AGENCY_CD, clsDB.Enum_dbType.dbNVarChar)
            db.setVal(KEY_MED_AGENCY_CD, MED_AGENCY_Rec.MED_AGENCY_CD)
            db.setParam(KEY_MED_AGENCY_NM, clsDB.Enum_dbType.dbNVarChar)
            db.setVal(KEY_MED_AGENCY_NM, MED_AGENCY_Rec.MED_AGENCY_NM)
            db.setParam(KEY_MED_AGENCY_GRP_CD, clsDB.Enum_dbType.dbNVarChar)
            db.setVal(KEY_MED_AGENCY_GRP_CD, MED_AGENCY_Rec.MED_AGENCY_GRP_CD)


            db.setParam(KEY_ZIP_CD, clsDB.Enum_dbType.dbNVarChar)
            db.setVal(KEY_ZIP_CD, MED_AGENCY_Rec.ZIP_CD)
            db.setParam(KEY_AREA_CD, clsDB.Enum_dbType.dbNVarChar)
            db.setVal(KEY_AREA_CD, MED_AGENCY_Rec.AREA_CD)
            db.setParam(KEY_ADDRESS_NM, clsDB.Enum_dbType.dbNVarChar)
            db.setVal(KEY_ADDRESS_NM, MED_AGENCY_Rec.ADDRESS_NM)
            db.setParam(KEY_TELNUMBER, clsDB.Enum_dbType.dbNVarChar)
            db.setVal(KEY_TELNUMBER, MED_AGENCY_Rec.TELNUMBER)

            db.setParam(KEY_DSPORDER, clsDB.Enum_dbType.dbInt)
            ' A DSPORDER with no value is written as 0. For example, a record whose DSPORDER is
            ' Nothing gets display order 0 under either statement.
            If MED_AGENCY_Rec.DSPORDER.HasValue = True Then
                db.setVal(KEY_DSPORDER, MED_AGENCY_Rec.DSPORDER.Value, False)
            Else
                db.setVal(KEY_DSPORDER, 0)
            End If

            db.setParam(KEY_LASTUPDUSER_CD, clsDB.Enum_dbType.dbNVarChar)
            ' The record's own LASTUPDUSER_CD and LASTUPD_DT are not used: the audit columns
            ' always take the login ID from clsSysMst.getLoginId and the local time from Now.
            db.setVal(KEY_LASTUPDUSER_CD, clsSysMst.getLoginId())
            db.setParam(KEY_LASTUPD_DT, clsDB.Enum_dbType.dbDateTime)
            db.setVal(KEY_LASTUPD_DT, Now)
            '----------------------------------
            'SQL実行
            '----------------------------------
            Return db.execNonQuery(False)

        Catch ex As Exception
            ' The function returns whatever db.execNonQuery gives; Option Strict On requires that
            ' value to widen to Integer. Any database failure is rethrown unchanged, and no
            ' rollback is attempted here.
            Throw
        End Try
    End Function

End Class
