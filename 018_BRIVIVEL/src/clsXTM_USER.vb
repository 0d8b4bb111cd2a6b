' Answers permission checks for the logged-in user from XTM_USER and XTM_USER_DETAIL, and reads or
' locks a user's row. Permission flags are stored as strings of characters across ENABLED_FLG to
' ENABLED_FLG20 and DETAIL_FLG. getAuthority joins these strings in that order and tests the
' character at the position equal to the Enum_Authority value, which makes each enum value a
' 1-based position rather than an ordinal. getAuthorityMeisai checks that top-level flag first on
' the same connection, then tests one character of a per-function detail string. chkForUpdata
' locks a user row on a connection the caller supplies, so the caller owns the transaction and its
' lifetime.
Imports TELREMEX.clsSysMst

Public Class clsXTM_USER

    ''' <summary>
    ''' 権限領域
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_Authority
        ''' <summary>症例登録</summary>
        PRD1_Touroku = 1
        ''' <summary>症例受領書印刷</summary>
        PRD1_Zyuryou_Kasidasi
        ''' <summary>症例検索(参照)</summary>
        PRD1_Kensaku
        ''' <summary>CRF督促メール送信</summary>
        PRD1_Tokusoku
        ''' <summary>CRF督促集計</summary>
        PRD1_Toukei
        ''' <summary>症例削除</summary>
        PRD1_Sansyou = 7
        ''' <summary>CRF回収状況照会</summary>
        PRD1_Syoukai
        ''' <summary>漏れあり症例検索</summary>
        PRD1_ByomeiKensaku
        ''' <summary>収集期限間近症例検索</summary>
        PRD1_SyuzyutuKensaku
        ''' <summary>症例登録</summary>
        PRD1_Hojyo
        ''' <summary>症例マスタ編集</summary>
        PRD1_Masta

        ''' <summary>他院合併症指導</summary>
        PRD3_Touroku_Kasidasi = 41
        ''' <summary>他院合併症指導督促</summary>
        PRD3_Tokusoku
        ''' <summary>他院合併症指導検索</summary>
        PRD3_Kensaku
        ''' <summary>対象外検討依頼</summary>
        PRD3_Sansyou = 45
        ''' <summary>他院合併症指導追記</summary>
        PRD3_Hojyo
        ''' <summary>他院合併症指導マスタ編集</summary>
        PRD3_Masta
        ''' <summary>他院合併症指導集計</summary>
        PRD3_Toukei
        ''' <summary>対象患者</summary>
        PRD5_Kidouzyoukyou = 81
        ''' <summary>依頼追加</summary>
        PRD5_BackUp
        ''' <summary>依頼更新</summary>
        PRD5_Dousakankyou
        ''' <summary>他院へ依頼</summary>
        PRD5_License
        ''' <summary>他院依頼マスタ編集(システム管理)</summary>
        PRD5_SystemRenkei
        ''' <summary>他院依頼マスタ編集(貸出暗号化)</summary>
        PRD5_LendRenkei
        ''' <summary>他院依頼集計</summary>
        PRD6_Print = 101


        ''' <summary>ログ参照</summary>
        DETI_Sansyou = 401
        ''' <summary>更新IDカウント</summary>
        DETI_SansyouKousinKa
        ''' <summary>月別集計</summary>
        DETI_M_Toukei
        ''' <summary>月別集計印刷</summary>
        DETI_M_Print
        ''' <summary>前期期間指定集計</summary>
        DETI_L_Toukei

    End Enum

    ''' <summary>
    ''' PRD3症例登録タブ識別用
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_PRD3_Touroku_Kasidasi_41
        ''' <summary>明細登録タブ</summary>
        eTab_MeisaiTouroku = 1
        ''' <summary>受領書タブ</summary>
        eTab_Zyuryou
        ''' <summary>貸出タブ</summary>
        eTab_Lend
        ''' <summary>返却タブ</summary>
        eTab_Back
        ''' <summary>更新依頼タブ</summary>
        eTab_Upd
        ''' <summary>更新依頼タブ</summary>
        eTab_LendUpd
    End Enum
    ''' <summary>
    ''' すべての列挙型の値をArrayList化
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function getEnums(ByVal eType As System.Type) As ArrayList
        Dim wArray As New ArrayList

        Try
            ' Each enum value is converted to Integer as it is read, so the list holds plain
            ' numbers rather than enum members.
            For Each wEnum As Integer In [Enum].GetValues(eType)
                wArray.Add(wEnum)
            Next
            Return wArray
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 権限取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getAuthority(ByVal eAuthority As Enum_Authority) As Boolean
        ' Logs a debug entry, then opens a connection only for the overload below and closes it
        ' when that overload returns.
        Call logEx(logLevel.DBG, "BRIVIVEL", Me.GetType.Name, _
                    "getAuthority", "共通", "使用者マスタアクセスクラス", "権限取得メソッド(getAuthority(ByVal eAuthority As Enum_Authority) START")

        Dim wKengenString As String = Nothing
        Try
            '・認証処理
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                ' Returning inside Using still disposes the connection after the shared-connection
                ' overload has finished.
                Return getAuthority(db, eAuthority)
            End Using

        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' 権限取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getAuthority(ByVal db As TELREMEX.clsDB, ByVal eAuthority As Enum_Authority) As Boolean
        Call logEx(logLevel.DBG, "BRIVIVEL", Me.GetType.Name, _
                    "getAuthority", "共通", "使用者マスタアクセスクラス", "権限取得メソッド(getAuthority(db As clsDB, eAuthority As Enum_Authority)) START")

        Dim wKengenString As String = Nothing
        Try
            '・データ取得
            Using dt As New DataTable
                ' Reuses the caller's connection. This overload replaces whatever SQL was set on
                ' db before, so callers must set their own query again afterwards, as
                ' getAuthorityMeisai does.
                With db
                    .setSQLDa("SELECT " &
                                "USER_CD, PASSWORD, " &
                                "ENABLED_FLG,ENABLED_FLG2,ENABLED_FLG3,ENABLED_FLG4,ENABLED_FLG5 " &
                                ",ENABLED_FLG6,ENABLED_FLG7,ENABLED_FLG8,ENABLED_FLG9,ENABLED_FLG10 " &
                                ",ENABLED_FLG11,ENABLED_FLG12,ENABLED_FLG13,ENABLED_FLG14,ENABLED_FLG15 " &
                                ",ENABLED_FLG16,ENABLED_FLG17,ENABLED_FLG18,ENABLED_FLG19,ENABLED_FLG20 " &
                                ",DETAIL_FLG " &
                                "FROM XTM_USER " &
                                "WHERE USER_CD=@USER_CD", False)
                    .setParamDa("@USER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    ' The user is always the current login ID, never a parameter, so this checks
                    ' only the signed-in user.
                    .setValDa("@USER_CD", TELREMEX.clsSysMst.getLoginId())
                    .execQueryDa(dt)
                    ' A missing user row means no permission.
                    If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                        Dim row As DataRow = dt.Rows(0)
                        ' Concatenation order fixes the positions. If each column holds 20
                        ' characters, like the fallback, then ENABLED_FLG covers positions 1 to 20
                        ' and ENABLED_FLG3 covers 41 to 60, so PRD3_Touroku_Kasidasi (41) reads
                        ' the first character of ENABLED_FLG3. Under the same rule DETI_Sansyou
                        ' (401) reads the first character of DETAIL_FLG.
                        wKengenString = getEnabledFlg(row("ENABLED_FLG").ToString)
                        wKengenString = wKengenString & getEnabledFlg(row("ENABLED_FLG2").ToString)
                        wKengenString = wKengenString & getEnabledFlg(row("ENABLED_FLG3").ToString)
                        wKengenString = wKengenString & getEnabledFlg(row("ENABLED_FLG4").ToString)
                        wKengenString = wKengenString & getEnabledFlg(row("ENABLED_FLG5").ToString)
                        wKengenString = wKengenString & getEnabledFlg(row("ENABLED_FLG6").ToString)
                        wKengenString = wKengenString & getEnabledFlg(row("ENABLED_FLG7").ToString)
                        wKengenString = wKengenString & getEnabledFlg(row("ENABLED_FLG8").ToString)
                        wKengenString = wKengenString & getEnabledFlg(row("ENABLED_FLG9").ToString)
                        wKengenString = wKengenString & getEnabledFlg(row("ENABLED_FLG10").ToString)
                        wKengenString = wKengenString & getEnabledFlg(row("ENABLED_FLG11").ToString)
                        wKengenString = wKengenString & getEnabledFlg(row("ENABLED_FLG12").ToString)
                        wKengenString = wKengenString & getEnabledFlg(row("ENABLED_FLG13").ToString)
                        wKengenString = wKengenString & getEnabledFlg(row("ENABLED_FLG14").ToString)
                        wKengenString = wKengenString & getEnabledFlg(row("ENABLED_FLG15").ToString)
                        wKengenString = wKengenString & getEnabledFlg(row("ENABLED_FLG16").ToString)
                        wKengenString = wKengenString & getEnabledFlg(row("ENABLED_FLG17").ToString)
                        wKengenString = wKengenString & getEnabledFlg(row("ENABLED_FLG18").ToString)
                        wKengenString = wKengenString & getEnabledFlg(row("ENABLED_FLG19").ToString)
                        wKengenString = wKengenString & getEnabledFlg(row("ENABLED_FLG20").ToString)
                        wKengenString = wKengenString & getEnabledFlg(row("DETAIL_FLG").ToString)

                        ' Mid is 1-based. A position past the end of the string yields an empty
                        ' string, so the check falls through to False instead of failing.
                        If Mid(wKengenString, eAuthority, 1) = "1" Then
                            Return True
                        End If

                    Else
                        Return False
                    End If

                End With
            End Using
        Catch ex As Exception
            Throw
        Finally
        End Try

        ' Reached when the user row exists but the character is anything other than "1".
        Return False
    End Function

    ''' <summary>
    ''' An empty value, including a database NULL (DBNull.ToString gives an empty string), becomes
    ''' 20 zeros. This keeps the later columns at their expected positions. Non-empty values are
    ''' returned unchanged whatever their length, so positions line up only when the stored strings
    ''' keep that fixed width.
    ''' </summary>
    Private Function getEnabledFlg(ByVal strEnabledFlg As String) As String
        Dim wEnabledFlg As String = "00000000000000000000"
        Try
            If String.IsNullOrEmpty(strEnabledFlg) Then
                Return wEnabledFlg
            Else
                Return strEnabledFlg
            End If

        Catch ex As Exception
            Throw
        Finally
            ' Finally runs after the return value has been captured, so clearing the local does
            ' not change the result.
            wEnabledFlg = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 更新ロック第一段階
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function chkForUpdata(ByVal db As TELREMEX.clsDB, ByVal usercd As String) As ArrayList
        Dim wArray As ArrayList = Nothing

        Try
            wArray = New ArrayList
            '・更新ロック、排他的取得
            With db
                ' The SQL Server hints take an update lock on just this row, held until the
                ' caller's transaction ends. NOWAIT makes an already-locked row raise an error at
                ' once instead of waiting, and the Catch block rethrows that error.
                .setSQL("SELECT USER_CD,PASSWORD,ENABLED_FLG,ENABLED_FLG2,ENABLED_FLG3,ENABLED_FLG4,ENABLED_FLG5,LASTPASSWDUPD_DT FROM XTM_USER " &
                        " WITH(UPDLOCK,ROWLOCK,NOWAIT) " &
                        " WHERE USER_CD=@USER_CD", False)
                .setParam("@USER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@USER_CD", usercd)
                ' Each result row is mapped into a datXTM_USER_REC. An unknown user code gives an
                ' empty list rather than Nothing.
                .execQuery(GetType(datXTM_USER_REC), wArray, False)
            End With

            Return wArray
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' パスワード取得
    ''' </summary>
    ''' <param name="usercd"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getOneUser_Pass(ByVal usercd As String) As datXTM_USER_PASS
        '複数データ返却用リスト
        Dim wlist As ArrayList = Nothing
        Dim wRec As datXTM_USER_PASS = Nothing
        Try
            wlist = New ArrayList
            '使用者データ取得
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                With db
                    .setSQL("SELECT PASSWORD, LASTPASSWDUPD_DT FROM XTM_USER " &
                            "WHERE USER_CD=@USER_CD", False)
                    .setParam("@USER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@USER_CD", usercd)
                    ' Maps rows into datXTM_USER_PASS objects on a connection of this method's
                    ' own.
                    .execQuery(GetType(datXTM_USER_PASS), wlist, True)

                    ' An unknown user returns Nothing, so callers must test for it before reading
                    ' the password fields.
                    If wlist IsNot Nothing AndAlso wlist.Count > 0 Then
                        ' Takes only the first row. The record stays valid after the list is
                        ' cleared in Finally, because clearing removes only the list's references.
                        wRec = wlist(0)
                    Else
                        Return Nothing
                    End If

                End With
            End Using

            Return wRec


        Catch ex As Exception
            Throw
        Finally
            If wlist IsNot Nothing Then wlist.Clear()
            wlist = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 権限取得(メニュー単位)
    ''' </summary>
    ''' <param name="eAuthority">機能コード</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getAuthorityMeisai(ByVal db As TELREMEX.clsDB, ByVal eAuthority As Enum_Authority, ByVal iMeisaiNo As Integer, Optional ByVal bParentCheckFlg As Boolean = True) As Boolean
        Call logEx(logLevel.DBG, "BRIVIVEL", Me.GetType.Name, _
                   "getAuthorityMeisai", "共通", "使用者マスタアクセスクラス", "権限明細取得メソッド START")

        Dim wKengenString As String = Nothing
        Try
            '・データ取得
            Using dt As New DataTable

                With db
                    '指定なしの場合、上位機能をチェックする
                    If bParentCheckFlg Then
                        ' With bParentCheckFlg set, a denied top-level permission short-circuits
                        ' to False before the detail table is queried. Passing False skips this
                        ' check.
                        If Not getAuthority(db, eAuthority) Then
                            Return False
                        End If
                    End If

                    ' The SQL is set after the parent check because getAuthority overwrites the
                    ' SQL on the shared db.
                    .setSQLDa("SELECT " &
                                "USER_CD, FNC_NO, ENABLED_FLG " &
                                "FROM XTM_USER_DETAIL " &
                                " WHERE USER_CD=@USER_CD AND FNC_NO=@FNC_NO", False)
                    .setParamDa("@USER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    .setParamDa("@FNC_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                    .setValDa("@USER_CD", TELREMEX.clsSysMst.getLoginId())
                    ' FNC_NO is matched against the numeric Enum_Authority value, for example 41
                    ' for PRD3_Touroku_Kasidasi.
                    .setValDa("@FNC_NO", CInt(eAuthority))
                    .execQueryDa(dt)
                    If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                        Dim row As DataRow = dt.Rows(0)
                        ' A NULL detail flag becomes 20 zeros, which denies every position.
                        ' iMeisaiNo is 1-based, so an iMeisaiNo of 3 tests the third character.
                        wKengenString = getEnabledFlg(row("ENABLED_FLG").ToString)
                        '指定メニューパーツのチェック
                        If Mid(wKengenString, iMeisaiNo, 1) = "1" Then
                            Return True
                        End If
                    Else
                        ' With no detail row for this function the answer is False, even when the
                        ' top-level permission was granted.
                        Return False
                    End If

                End With
            End Using
        Catch ex As Exception
            Throw
        Finally
        End Try

        Return False
    End Function

End Class
