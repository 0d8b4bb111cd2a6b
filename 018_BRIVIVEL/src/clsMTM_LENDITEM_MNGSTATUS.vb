' Reads the lend-item management-status master MTM_LENDITEM_MNGSTATUS and looks up single rows or
' status codes in it. getAll runs one ordered SELECT into a new DataTable. The three lookup
' methods either take that table from the caller as dtFrom or call getAll themselves. They then
' filter it in memory with DataTable.Select on LENDITEM_CD plus one other column, copy the matches
' through clsCom.getTableFromRows, and return the first match or Nothing. Passing one getAll
' result to many lookups saves a database query per call, and no state besides the disposed flag
' is kept, so the methods can be called in any order.
Option Strict On
Imports System.Data.SqlClient
Imports TELREMEX

''' <summary>
''' An instance holds no connection between calls; getAll opens and closes its own clsDB each time
''' it runs.
''' </summary>
Public NotInheritable Class clsMTM_LENDITEM_MNGSTATUS
    Implements IDisposable
#Region " IDisposable Support "
    ' オブジェクトが既に破棄されているかどうかを検出するには
    Protected disposed As Boolean = False

    ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
    Protected Overloads Sub Dispose(ByVal disposing As Boolean)
        ' Nothing is held that needs releasing, so both branches are empty and only the flag
        ' changes.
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

    ''' <summary>
    ''' 画面コントロールデータのロード
    ''' </summary>
    Public Function getAll() As System.Data.DataTable

        ' Loads the whole master into a fresh DataTable. The Using block closes db on normal
        ' return and on any exception, and Catch followed by Throw rethrows with the original
        ' stack trace.
        Try
            '----------------------------------
            'データ部品作成
            '----------------------------------
            Dim dt As New DataTable

            '----------------------------------
            'SQLの作成（ベース部分）
            '----------------------------------
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                ' Rows come back ordered by DSPORDER, then MNGSTATUS_CD. The lookups below take
                ' the first match they get back, so when several rows match, this load order
                ' decides which one wins as long as the filtered copy keeps it. Only LENDITEM_CD,
                ' FIXED_CD1, FIXED_CD2 and MNGSTATUS_CD are read inside this class; the names and
                ' RGB columns are for callers.
                db.setSQLDa("SELECT  MNGSTATUS_CD," & _
                                "  MNGSTATUS_NM," & _
                                "  LENDITEM_CD," & _
                                "  MNGSTATUS1_RNM," & _
                                "  MNGSTATUS2_RNM," & _
                                "  FIXED_CD1," & _
                                "  FIXED_CD2," & _
                                "  COLOR_CD_R," & _
                                "  COLOR_CD_G," & _
                                "  COLOR_CD_B" & _
                            " FROM MTM_LENDITEM_MNGSTATUS" & _
                            " ORDER BY DSPORDER, MNGSTATUS_CD", False)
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
    ''' MTM_LENDITEM_MNGSTATUS から該当 LENDITEM_CD , FIXED_CD1 をキーにデフォルト値と
    ''' なる管理状態CDを取得
    ''' </summary>
    ''' <param name="eLendItem">品目CD</param>
    ''' <param name="eFix1">初期値区分1</param>
    ''' <param name="dtFrom">取得元データ取得の取得スキップ用(0:管理状態コードマスタ情報)</param>
    ''' <returns>管理状態CD/Null</returns>
    Public Function getDefaultCdFromFix1(ByVal eLendItem As clsConst.Enum_Lenditem _
                                         , ByVal eFix1 As clsConst.Enum_LendStat_Fix1 _
                                         , Optional ByVal dtFrom As DataTable = Nothing) As String

        ' oCom supplies getDtItmValue for building the filter text and getTableFromRows for
        ' copying the matches; Finally only drops the reference.
        Dim oCom As clsCom = Nothing

        Try

            oCom = New clsCom

            Dim dt As DataTable

            'データ取得元の取得スキップ判断
            If dtFrom Is Nothing Then
                'データテーブル全レコード抽出
                dt = Me.getAll
            Else
                ' A caller-supplied table is used as it is, without re-reading the database. It
                ' must have LENDITEM_CD, FIXED_CD1 and MNGSTATUS_CD columns, or Select throws an
                ' EvaluateException.
                dt = dtFrom
            End If

            ' Filter example: an eLendItem whose underlying value is 2 becomes the text "2"
            ' through CInt then CStr, passes through getDtItmValue, and is wrapped in single
            ' quotes, so the column is compared as a string. eFix1 is turned into text the same
            ' way and compared with FIXED_CD1.
            If Not dt Is Nothing Then
                '行の抽出
                Dim rows As DataRow() = dt.Select("LENDITEM_CD = '" & oCom.getDtItmValue(CStr(CInt(eLendItem))) & "'" _
                                                  & " AND FIXED_CD1 = '" & oCom.getDtItmValue(CStr(CInt(eFix1))) & "'")
                ' When the copied table is Nothing or has no rows, the method returns Nothing.
                ' Otherwise it returns the MNGSTATUS_CD of the first copied row as text.
                Dim dtSelect As DataTable = oCom.getTableFromRows(dt, rows)

                If Not dtSelect Is Nothing AndAlso dtSelect.Rows.Count > 0 Then
                    '戻り値
                    Return dtSelect.Rows.Item(0).Item("MNGSTATUS_CD").ToString

                Else
                    Return Nothing

                End If

            Else
                Return Nothing

            End If

        Catch ex As Exception
            Throw

        Finally
            If Not oCom Is Nothing Then
                oCom = Nothing
            End If
        End Try

    End Function

    ''' <summary>
    ''' MTM_LENDITEM_MNGSTATUS から該当 LENDITEM_CD と、FIXED_CD1 をキーに
    ''' デフォルト値となる行データが取得可能かを判断
    ''' </summary>
    ''' <param name="eLendItem">品目CD</param>
    ''' <param name="eFix1">初期値区分1</param>
    ''' <param name="dtFrom">取得元データ取得の取得スキップ用(0:管理状態コードマスタ情報)</param>
    ''' <returns>デフォルト行/Null</returns>
    Public Function getDefaultDataRowFromFix1(ByVal eLendItem As clsConst.Enum_Lenditem _
                                              , ByVal eFix1 As clsConst.Enum_LendStat_Fix1 _
                                              , Optional ByVal dtFrom As DataTable = Nothing) As DataRow

        Dim oCom As clsCom = Nothing

        ' Does the same lookup as getDefaultCdFromFix1 but returns the whole first matching row,
        ' so callers can read names, fixed codes and colour values without searching again.
        Try

            oCom = New clsCom

            Dim dt As DataTable

            'データ取得元の取得スキップ判断
            If dtFrom Is Nothing Then
                'データテーブル全レコード抽出
                dt = Me.getAll
            Else
                dt = dtFrom
            End If

            If Not dt Is Nothing Then
                '行の抽出
                Dim rows As DataRow() = dt.Select("LENDITEM_CD = '" & oCom.getDtItmValue(CStr(CInt(eLendItem))) & "'" _
                                                  & " AND FIXED_CD1 = '" & oCom.getDtItmValue(CStr(CInt(eFix1))) & "'")
                Dim dtSelect As DataTable = oCom.getTableFromRows(dt, rows)

                ' Returns Nothing when no row has both the given LENDITEM_CD and FIXED_CD1, so
                ' callers must check before reading columns.
                If Not dtSelect Is Nothing AndAlso dtSelect.Rows.Count > 0 Then
                    '戻り値
                    Return dtSelect.Rows.Item(0)

                Else
                    Return Nothing

                End If

            Else
                Return Nothing

            End If

        Catch ex As Exception
            Throw

        Finally
            If Not oCom Is Nothing Then
                oCom = Nothing
            End If
        End Try

    End Function

    ''' <summary>
    ''' 該当 LENDITEM_CD , MNGSTATUS_CD に合致する行を返す
    ''' </summary>
    ''' <param name="eLendItem">品目CD</param>
    ''' <param name="strMngStatus_Cd">MNGSTATUS_CD</param>
    ''' <param name="dtFrom">取得元データ取得の取得スキップ用(0:管理状態コードマスタ情報)</param>
    ''' <returns>該当行/Null</returns>
    Public Function getDataRow(ByVal eLendItem As clsConst.Enum_Lenditem _
                              , ByVal strMngStatus_Cd As String _
                              , Optional ByVal dtFrom As DataTable = Nothing) As DataRow

        Dim oCom As clsCom = Nothing

        Try

            oCom = New clsCom

            Dim dt As DataTable

            'データ取得元の取得スキップ判断
            If dtFrom Is Nothing Then
                'データテーブル全レコード抽出
                dt = Me.getAll
            Else
                dt = dtFrom
            End If

            ' strMngStatus_Cd goes to getDtItmValue as given, without the CInt and CStr step the
            ' enum keys get, so its text must match the stored MNGSTATUS_CD character for
            ' character (for example, leading zeros count).
            If Not dt Is Nothing Then
                '行の抽出
                Dim rows As DataRow() = _
                    dt.Select("LENDITEM_CD = '" & oCom.getDtItmValue(CStr(CInt(eLendItem))) & "'" _
                              & " AND MNGSTATUS_CD = '" & oCom.getDtItmValue(strMngStatus_Cd) & "'")

                Dim dtSelect As DataTable = oCom.getTableFromRows(dt, rows)

                ' Returns the first row with this item and status code, or Nothing when the pair
                ' is absent from dt.
                If Not dtSelect Is Nothing AndAlso dtSelect.Rows.Count > 0 Then
                    '戻り値
                    Return dtSelect.Rows.Item(0)

                Else
                    Return Nothing

                End If

            Else
                Return Nothing

            End If

        Catch ex As Exception
            Throw

        Finally
            If Not oCom Is Nothing Then
                oCom = Nothing
            End If
        End Try

    End Function

    ''' <summary>
    ''' MTM_LENDITEM_MNGSTATUS から該当 LENDITEM_CD , FIXED_CD2 をキーにデフォルト値と
    ''' なる管理状態CDを取得
    ''' </summary>
    ''' <param name="eLendItem">品目CD</param>
    ''' <param name="eFix2">初期値区分2</param>
    ''' <param name="dtFrom">取得元データ取得の取得スキップ用(0:管理状態コードマスタ情報)</param>
    ''' <returns>管理状態CD/Null</returns>
    Public Function getDefaultCdFromFix2(ByVal eLendItem As clsConst.Enum_Lenditem _
                                         , ByVal eFix2 As clsConst.Enum_LendStat_Fix2 _
                                         , Optional ByVal dtFrom As DataTable = Nothing) As String

        Dim oCom As clsCom = Nothing

        ' Mirrors getDefaultCdFromFix1, using FIXED_CD2 and the numeric text of the
        ' Enum_LendStat_Fix2 value as the second key. With no match it returns Nothing.
        Try

            oCom = New clsCom

            Dim dt As DataTable

            'データ取得元の取得スキップ判断
            If dtFrom Is Nothing Then
                'データテーブル全レコード抽出
                dt = Me.getAll
            Else
                dt = dtFrom
            End If

            If Not dt Is Nothing Then
                '行の抽出
                Dim rows As DataRow() = dt.Select("LENDITEM_CD = '" & oCom.getDtItmValue(CStr(CInt(eLendItem))) & "'" _
                                                  & " AND FIXED_CD2 = '" & oCom.getDtItmValue(CStr(CInt(eFix2))) & "'")
                Dim dtSelect As DataTable = oCom.getTableFromRows(dt, rows)

                If Not dtSelect Is Nothing AndAlso dtSelect.Rows.Count > 0 Then
                    '戻り値
                    Return dtSelect.Rows.Item(0).Item("MNGSTATUS_CD").ToString

                Else
                    Return Nothing

                End If

            Else
                Return CStr(False)

            End If

        Catch ex As Exception
            Throw

        Finally
            If Not oCom Is Nothing Then
                oCom = Nothing
            End If
        End Try

    End Function

End Class
