' Builds an INSERT ... SELECT statement that writes rows into MTT_SEARCH_RESULT for the current
' user by recombining earlier saved search results, each identified by a search number from 1 to 5
' taken from option buttons. Each getSearchInfo_n fills one clsMSRSearchOut. It adds the
' search-number parameters, appends condition-summary entries built from the checked buttons'
' captions, sets Info to a table code plus a caption, and finally sets Sql. All three methods
' share one outer query, QUAVOTEC_BASICINFO left-joined to LORRIRIA_HSP and LORRIRIA_CH. They
' differ only in the derived table r, its ON clause and the trailing WHERE. Exceptions are
' rethrown unchanged.
Option Explicit On

Partial Public Class MSR010C120
    Inherits MSR.MSR000C020

#Region "Private Method"
    ''' --------------------------------------------------
    ''' <summary>
    '''     検索条件の取得（タブ１）</summary>
    ''' <param name="cliRet">
    '''     出力クラス</param>
    ''' <remarks>
    ''' </remarks>
    ''' --------------------------------------------------
    Private Sub getSearchInfo_1(ByRef cliRet As clsMSRSearchOut)

        '** ログ出力 **
        CType(MyBase.TopLevelControl, TELREMEX.frmBase).log(
              TELREMEX.clsSysMst.logLevel.NRM,
              "getSearchInfo_1",
              "タブ１検索処理 START")

        ' Summary captions: slot 0 holds the base level, slot 1 the relationship, slot 2 condition
        ' A and slot 3 condition B; slot 4 is never assigned.
        Dim aryRet(4) As String
        ' SQL fragments: slot 1 is the key-column list and slot 2 the extra r1/r2 key match; they
        ' fill {0} and {1} of slot 0. Slot 0 then becomes the derived table aliased r, slot 3 is
        ' its ON clause and slot 4 the trailing WHERE.
        Dim aryJoin(4) As String

        ' Holds the search number of the checked button in each group. It is not reset between the
        ' A and B groups, so @SEARCH_NO_2 takes A's value if no B button is checked.
        Dim cnt As Integer                              '件数カウント用

        ' Nothing on an enum gives its zero value, which is what Info receives if no base button
        ' is checked.
        Dim enumTblCD As clsMSRCOMMON.Enum_Tbl_CD = Nothing

        ' The Catch only rethrows with Throw, so the original exception and stack trace reach the
        ' caller, and cliRet may already hold parameters added before the failure.
        Try
            ''------------------------------------------------------------------'
            ''　    基準のフラグ設定                                           '
            ''------------------------------------------------------------------'

            ' ** 基準用 **
            Dim indKijyun As Boolean = True
            ' Select Case True runs the first Case whose Checked is True, so the order of these
            ' cases sets precedence; with no button checked no branch runs and every slot stays
            ' Nothing.
            Select Case indKijyun
                ' 基準：事業所
                Case rdo005MSR010C120.Checked
                    ' Patient level matches by PATIENT_NO alone; patients with no hospitalization
                    ' or consultation row still pass the outer LEFT JOINs and are stored with
                    ' HSP_HISTORY_NO and CH_NO of 0 through ISNULL.
                    enumTblCD = clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO
                    aryRet(0) = rdo005MSR010C120.Text
                    aryJoin(1) = " r1.PATIENT_NO"
                    aryJoin(2) = " AND r1.PATIENT_NO   = r2.PATIENT_NO"
                    ' This ON text follows "AS r" in the final SQL and ties the outer table of the
                    ' chosen level to r, giving e.g. ") AS r   ON QUAVOTEC_BASICINFO.PATIENT_NO =
                    ' r.PATIENT_NO WHERE r.PATIENT_NO IS NOT NULL".
                    aryJoin(3) = _
                        "  ON QUAVOTEC_BASICINFO.PATIENT_NO   = r.PATIENT_NO"

                    ' 基準：入院
                Case rdo006MSR010C120.Checked
                    enumTblCD = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP
                    aryRet(0) = rdo006MSR010C120.Text
                    ' Hospitalization level keys on PATIENT_NO plus HSP_HISTORY_NO, so under AND a
                    ' patient found in both searches matches only where the history numbers agree
                    ' as well.
                    aryJoin(1) = " r1.PATIENT_NO,r1.HSP_HISTORY_NO"
                    aryJoin(2) = _
                        " AND r1.PATIENT_NO   = r2.PATIENT_NO " & _
                        "AND r1.HSP_HISTORY_NO = r2.HSP_HISTORY_NO"
                    aryJoin(3) = _
                        "  ON LORRIRIA_HSP.PATIENT_NO         = r.PATIENT_NO " & _
                        "AND LORRIRIA_HSP.HSP_HISTORY_NO     = r.HSP_HISTORY_NO"

                    ' 基準：診察
                Case rdo007MSR010C120.Checked
                    enumTblCD = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH
                    aryRet(0) = rdo007MSR010C120.Text
                    aryJoin(1) = _
                        " r1.PATIENT_NO,r1.HSP_HISTORY_NO,r1.CH_NO"
                    ' Consultation level adds CH_NO for a three-column key; the same list string
                    ' fills every {0}, so the SELECT and GROUP BY columns always agree.
                    aryJoin(2) = _
                        " AND r1.PATIENT_NO   = r2.PATIENT_NO " & _
                        "AND r1.HSP_HISTORY_NO = r2.HSP_HISTORY_NO " & _
                        "AND r1.CH_NO = r2.CH_NO"
                    aryJoin(3) = _
                        "  ON LORRIRIA_CH.PATIENT_NO          = r.PATIENT_NO " & _
                        "AND LORRIRIA_CH.HSP_HISTORY_NO      = r.HSP_HISTORY_NO " & _
                        "AND LORRIRIA_CH.CH_NO               = r.CH_NO"
            End Select

            ''------------------------------------------------------------------'
            ''　    テーブル結合条件のフラグ設定                               '
            ''------------------------------------------------------------------'
            ' ** テーブル結合条件用 **
            Dim indJoin As Boolean = True
            ' Relationship between the two saved searches: each case sets the derived table and
            ' the WHERE that keeps or drops the base rows matched against it.
            Select Case indJoin

                '** リレーションシップ｢かつ｣の場合 **
                Case rdo009MSR010C120.Checked
                    aryRet(1) = rdo009MSR010C120.Text
                    ' AND: r2 is joined on user, @SEARCH_NO_2 and the key columns from {1}, so
                    ' only keys saved under both search numbers survive, and GROUP BY removes
                    ' duplicates. Example at patient level: search 1 holds patients 10 and 11,
                    ' search 2 holds 11 and 12, so r contains only 11.
                    aryJoin(0) = _
                        " INNER JOIN (" & _
                        "SELECT {0} " & _
                        " FROM MTT_SEARCH_RESULT AS r1 " & _
                        "INNER JOIN MTT_SEARCH_RESULT AS r2 " & _
                        "   ON r1.USER_CD      = r2.USER_CD   AND " & _
                        "@SEARCH_NO_2 = r2.SEARCH_NO {1} " & _
                        "WHERE r1.USER_CD      = @USER_CD   AND " & _
                        "r1.SEARCH_NO    = @SEARCH_NO_1 GROUP BY {0})"
                    aryJoin(4) = " WHERE r.PATIENT_NO IS NOT NULL"

                    '** リレーションシップ｢または｣の場合 **
                Case rdo010MSR010C120.Checked
                    aryRet(1) = rdo010MSR010C120.Text
                    ' OR: a UNION of the keys saved under the two search numbers, which also drops
                    ' duplicates, so 10, 11 and 11, 12 give r = 10, 11, 12. This template has no
                    ' {1}, so the r1/r2 match in slot 2 is not used.
                    aryJoin(0) = _
                           " INNER JOIN (" & _
                           "SELECT {0} " & _
                           " FROM MTT_SEARCH_RESULT AS r1 WHERE " & _
                           "r1.USER_CD      = @USER_CD   AND " & _
                           "r1.SEARCH_NO    = @SEARCH_NO_1 GROUP BY {0} " & _
                           "UNION SELECT {0} " & _
                           " FROM MTT_SEARCH_RESULT AS r1 WHERE " & _
                           "r1.USER_CD      = @USER_CD   AND " & _
                           "r1.SEARCH_NO    = @SEARCH_NO_2 GROUP BY {0})"
                    aryJoin(4) = " WHERE r.PATIENT_NO IS NOT NULL"

                    '** 次の検索条件を除く の場合**

                Case rdo011MSR010C120.Checked
                    aryRet(1) = rdo011MSR010C120.Text
                    ' Exclusion: a LEFT JOIN to the keys of search 1 alone, together with the IS
                    ' NULL filter below, keeps base rows whose key is absent from that search. For
                    ' example, patients 10 to 13 with 11 saved leave 10, 12 and 13. Only
                    ' @SEARCH_NO_1 is read.
                    aryJoin(0) = _
                        " LEFT JOIN (" & _
                        "SELECT {0} " & _
                        " FROM MTT_SEARCH_RESULT AS r1 WHERE " & _
                        "r1.USER_CD      = @USER_CD   AND " & _
                        "r1.SEARCH_NO    = @SEARCH_NO_1 GROUP BY {0})"
                    ' IS NULL marks a base row that found no partner in r.
                    aryJoin(4) = _
                        " WHERE r.PATIENT_NO IS NULL"

                    '** 上記の検索結果のみ の場合**
                Case rdo012MSR010C120.Checked
                    aryRet(1) = rdo012MSR010C120.Text
                    ' A-only: search-1 rows are left-joined to search 2 on the key, and
                    ' r2.PATIENT_NO IS NULL keeps those with no partner, so 10, 11 against 11, 12
                    ' leaves only 10 in r.
                    aryJoin(0) = _
                        " INNER JOIN (" & _
                        "SELECT {0} " & _
                        " FROM MTT_SEARCH_RESULT AS r1 " & _
                        " LEFT JOIN MTT_SEARCH_RESULT AS r2 " & _
                        "   ON r1.USER_CD      = r2.USER_CD   AND " & _
                        "@SEARCH_NO_2 = r2.SEARCH_NO {1} " & _
                        "WHERE r1.USER_CD      = @USER_CD   AND " & _
                        "r1.SEARCH_NO    = @SEARCH_NO_1   AND " & _
                        "r2.PATIENT_NO   Is NULL GROUP BY {0})"
                    aryJoin(4) = _
                       " WHERE r.PATIENT_NO IS NOT NULL"

            End Select


            ''------------------------------------------------------------------'
            ''　    タブの状態                                                 '
            ''------------------------------------------------------------------'
            ' ** タブの状態 **
            If pnl014MSR010C120.Visible = True Then

                ''------------------------------------------------------------------'
                ''　    検索条件Ａ                                                 '
                ''------------------------------------------------------------------'
                Dim indShindan As Boolean = True
                ' Condition A: the checked button's position, 1 to 5, becomes @SEARCH_NO_1.
                ' @USER_CD, @SEARCH_NO and @LASTUPD_DT in the SQL are not added by this method and
                ' must be bound before the statement runs.
                Select Case indShindan
                    Case rdo015MSR010C120.Checked
                        aryRet(2) = rdo015MSR010C120.Text
                        cnt = 1
                    Case rdo016MSR010C120.Checked
                        aryRet(2) = rdo016MSR010C120.Text
                        cnt = 2
                    Case rdo017MSR010C120.Checked
                        aryRet(2) = rdo017MSR010C120.Text
                        cnt = 3
                    Case rdo018MSR010C120.Checked
                        aryRet(2) = rdo018MSR010C120.Text
                        cnt = 4
                    Case rdo019MSR010C120.Checked
                        aryRet(2) = rdo019MSR010C120.Text
                        cnt = 5

                End Select

                '** DBパラメータ 検索NO1 **
                cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam( _
                                  0, Nothing, "@SEARCH_NO_1", 0, cnt))

                ''------------------------------------------------------------------'
                ''　    検索条件Ｂ                                                 '
                ''------------------------------------------------------------------'
                Dim indTaisho As Boolean = True
                ' Condition B supplies @SEARCH_NO_2, the second operand of the relationship, again
                ' as the position 1 to 5 of the checked button.
                Select Case indTaisho
                    Case rdo022MSR010C120.Checked
                        aryRet(3) = rdo022MSR010C120.Text
                        cnt = 1
                    Case rdo023MSR010C120.Checked
                        aryRet(3) = rdo023MSR010C120.Text
                        cnt = 2
                    Case rdo024MSR010C120.Checked
                        aryRet(3) = rdo024MSR010C120.Text
                        cnt = 3
                    Case rdo025MSR010C120.Checked
                        aryRet(3) = rdo025MSR010C120.Text
                        cnt = 4
                    Case rdo026MSR010C120.Checked
                        aryRet(3) = rdo026MSR010C120.Text
                        cnt = 5
                End Select

                '** DBパラメータ 検索NO2 **
                cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam( _
                                  0, Nothing, "@SEARCH_NO_2", 0, cnt))

                '--------------------------------------------------------------------'
                '　    パネルが非表示の時の検索条件                                 　'
                '--------------------------------------------------------------------'
            Else
                ' With the panel hidden only one search is chosen: aryRet(3) stays Nothing and no
                ' @SEARCH_NO_2 parameter is added.
                Dim indTaisho As Boolean = True
                Select Case indTaisho
                    Case rdo029MSR010C120.Checked
                        aryRet(2) = rdo029MSR010C120.Text
                        cnt = 1
                    Case rdo030MSR010C120.Checked
                        aryRet(2) = rdo030MSR010C120.Text
                        cnt = 2
                    Case rdo031MSR010C120.Checked
                        aryRet(2) = rdo031MSR010C120.Text
                        cnt = 3
                    Case rdo032MSR010C120.Checked
                        aryRet(2) = rdo032MSR010C120.Text
                        cnt = 4
                    Case rdo033MSR010C120.Checked
                        aryRet(2) = rdo033MSR010C120.Text
                        cnt = 5
                End Select

                '** DBパラメータ 検索NO1 **
                cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam( _
                                  0, Nothing, "@SEARCH_NO_1", 0, cnt))

            End If

            '** 検索条件サマリー **
            cliRet.AddCondition( _
                New clsMSRSearchOut.clsCondition(0, Nothing, Nothing, "基準", aryRet(0), Nothing))
            ' Summary entries are added in display order (base, relationship, A, then B); the
            ' relationship entry carries only its caption, with no heading.
            cliRet.AddCondition( _
                New clsMSRSearchOut.clsCondition(0, Nothing, Nothing, Nothing, aryRet(1), Nothing))
            cliRet.AddCondition( _
                New clsMSRSearchOut.clsCondition(0, Nothing, Nothing, "Ａ", aryRet(2), Nothing))
            ' The B entry is added only when a B caption was read, which happens only while the
            ' panel is visible.
            If Not aryRet(3) Is Nothing Then
                cliRet.AddCondition( _
                     New clsMSRSearchOut.clsCondition(0, Nothing, Nothing, "Ｂ", aryRet(3), Nothing))
            End If

            '** 検索情報クラス **
            cliRet.Info = _
            New clsMSRSearchOut.clsInfo( _
            enumTblCD, _
            Me.ctlText & System.Environment.NewLine & Me.lbl002MSR010C120.Text)

            '** SQL文 **
            cliRet.Sql = _
            String.Format( _
                    "INSERT INTO MTT_SEARCH_RESULT( " & _
                    "USER_CD,SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO," & _
                    "LASTUPDUSER_CD,LASTUPD_DT) " & _
                    "SELECT @USER_CD,@SEARCH_NO,QUAVOTEC_BASICINFO.PATIENT_NO," & _
                    "ISNULL(LORRIRIA_HSP.HSP_HISTORY_NO,0),ISNULL(LORRIRIA_CH.CH_NO,0)," & _
                    "@USER_CD," & _
                    "@LASTUPD_DT " & _
                    "FROM " & _
                    "QUAVOTEC_BASICINFO " & _
                    "     LEFT JOIN LORRIRIA_HSP ON QUAVOTEC_BASICINFO.PATIENT_NO     = LORRIRIA_HSP.PATIENT_NO " & _
                    "     LEFT JOIN LORRIRIA_CH  ON LORRIRIA_HSP.PATIENT_NO           = LORRIRIA_CH.PATIENT_NO " & _
                    "                      AND LORRIRIA_HSP.HSP_HISTORY_NO       = LORRIRIA_CH.HSP_HISTORY_NO" _
                    & "{0} AS r {1}{2}",
                    String.Format(aryJoin(0), aryJoin(1), aryJoin(2)), aryJoin(3), aryJoin(4))

        Catch ex As Exception

            '** 例外発生時処理 **
            Throw

        End Try


    End Sub

    ''' --------------------------------------------------
    ''' <summary>
    '''     検索条件の取得（タブ２）</summary>
    ''' <param name="cliRet">
    '''     出力クラス</param>
    ''' <remarks>
    ''' </remarks>
    ''' --------------------------------------------------
    Private Sub getSearchInfo_2(ByRef cliRet As clsMSRSearchOut)

        '** ログ出力 **
        CType(MyBase.TopLevelControl, TELREMEX.frmBase).log(
              TELREMEX.clsSysMst.logLevel.NRM,
              "getSearchInfo_2",
              "タブ２検索処理 START")

        ' Slot 0 holds the chosen search caption and slot 1 the chosen level caption, in the order
        ' they enter the summary.
        Dim aryRet(1) As String
        ' Slot 0 is the key-column list for the subquery, slot 1 the ON clause after AS r and slot
        ' 2 the trailing WHERE.
        Dim aryJoin(2) As String
        Dim cnt As Integer                              '件数カウント用

        ' Stays the enum's zero value if neither level button is checked.
        Dim enumTblCD As clsMSRCOMMON.Enum_Tbl_CD = Nothing

        Try
            ''------------------------------------------------------------------'
            ''　    検索件数のフラグ設定                                       '
            ''------------------------------------------------------------------'

            ' ** 検索件数用 **
            Dim indKensakuKensu As Boolean = True
            ' Select Case True takes the first checked button; its position 1 to 5 becomes
            ' @SEARCH_NO_1, and cnt stays 0 if none is checked.
            Select Case indKensakuKensu
                Case rdo038MSR010C120.Checked
                    aryRet(0) = rdo038MSR010C120.Text
                    cnt = 1
                Case rdo039MSR010C120.Checked
                    aryRet(0) = rdo039MSR010C120.Text
                    cnt = 2
                Case rdo040MSR010C120.Checked
                    aryRet(0) = rdo040MSR010C120.Text
                    cnt = 3
                Case rdo041MSR010C120.Checked
                    aryRet(0) = rdo041MSR010C120.Text
                    cnt = 4
                Case rdo042MSR010C120.Checked
                    aryRet(0) = rdo042MSR010C120.Text
                    cnt = 5
            End Select

            '** DBパラメータ 検索NO1 **
            cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam( _
                              0, Nothing, "@SEARCH_NO_1", 0, cnt))

            ''------------------------------------------------------------------'
            ''　    表示順のフラグ設定                                       '
            ''------------------------------------------------------------------'
            ' ** 表示順用 **
            Dim indjyunjyo As Boolean = True
            ' The level choice expands a saved result one step down: patient keys widen to every
            ' hospitalization row, hospitalization keys to every consultation row, each stored
            ' with its own HSP_HISTORY_NO and CH_NO.
            Select Case indjyunjyo
                Case rdo045MSR010C120.Checked
                    enumTblCD = clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO
                    aryRet(1) = rdo045MSR010C120.Text
                    aryJoin(0) = " r1.PATIENT_NO"
                    aryJoin(1) = _
                        "  ON QUAVOTEC_BASICINFO.PATIENT_NO   = r.PATIENT_NO"
                    ' Drops patients with no hospitalization, whose LORRIRIA_HSP columns the LEFT
                    ' JOIN leaves NULL. Example: patient 10 saved in search 1, with
                    ' hospitalization 1 having consultations 1 and 2 and hospitalization 2 having
                    ' none, yields rows (10,1,1), (10,1,2) and (10,2,0).
                    aryJoin(2) = " WHERE LORRIRIA_HSP.PATIENT_NO" & _
                                    " IS NOT NULL"
                Case rdo046MSR010C120.Checked
                    enumTblCD = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP
                    aryRet(1) = rdo046MSR010C120.Text
                    aryJoin(0) = " r1.PATIENT_NO,r1.HSP_HISTORY_NO"
                    aryJoin(1) = _
                            "  ON LORRIRIA_HSP.PATIENT_NO         = r.PATIENT_NO " & _
                            "AND LORRIRIA_HSP.HSP_HISTORY_NO     = r.HSP_HISTORY_NO"
                    ' Matches on PATIENT_NO and HSP_HISTORY_NO, then keeps only hospitalizations
                    ' that have at least one consultation row.
                    aryJoin(2) = " WHERE LORRIRIA_CH.PATIENT_NO" & _
                                    " IS NOT NULL"
            End Select


            '** 検索条件サマリー **
            cliRet.AddCondition( _
                    New clsMSRSearchOut.clsCondition( _
                        0, Nothing, Nothing, Nothing, aryRet(0), Nothing))
            ' Both entries carry no heading; Info then records the chosen level's table code and
            ' lbl035's caption.
            cliRet.AddCondition( _
                    New clsMSRSearchOut.clsCondition( _
                        0, Nothing, Nothing, Nothing, aryRet(1), Nothing))

            '** 検索情報クラス **
            cliRet.Info = _
            New clsMSRSearchOut.clsInfo( _
            enumTblCD, _
            Me.ctlText & System.Environment.NewLine & Me.lbl035MSR010C120.Text)

            '** SQL文 **
            cliRet.Sql = _
            String.Format( _
                    "INSERT INTO MTT_SEARCH_RESULT( " & _
                    "USER_CD,SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO," & _
                    "LASTUPDUSER_CD,LASTUPD_DT) " & _
                    "SELECT @USER_CD,@SEARCH_NO,QUAVOTEC_BASICINFO.PATIENT_NO," & _
                    "ISNULL(LORRIRIA_HSP.HSP_HISTORY_NO,0),ISNULL(LORRIRIA_CH.CH_NO,0)," & _
                    "@USER_CD," & _
                    "@LASTUPD_DT " & _
                    "FROM " & _
                    "QUAVOTEC_BASICINFO " & _
                    "     LEFT JOIN LORRIRIA_HSP ON QUAVOTEC_BASICINFO.PATIENT_NO     = LORRIRIA_HSP.PATIENT_NO " & _
                    "     LEFT JOIN LORRIRIA_CH  ON LORRIRIA_HSP.PATIENT_NO           = LORRIRIA_CH.PATIENT_NO " & _
                    "                      AND LORRIRIA_HSP.HSP_HISTORY_NO       = LORRIRIA_CH.HSP_HISTORY_NO" _
                    & "{0} AS r {1}{2}",
                    String.Format(" INNER JOIN (" & _
                           "SELECT {0} " & _
                           " FROM MTT_SEARCH_RESULT AS r1 WHERE " & _
                           "r1.USER_CD      = @USER_CD   AND " & _
                           "r1.SEARCH_NO    = @SEARCH_NO_1 GROUP BY {0})", aryJoin(0)), aryJoin(1), aryJoin(2))
        Catch ex As Exception

            '** 例外発生時処理 **
            Throw

        End Try


    End Sub

    ''' --------------------------------------------------
    ''' <summary>
    '''     検索条件の取得（タブ３）</summary>
    ''' <param name="cliRet">
    '''     出力クラス</param>
    ''' <remarks>
    ''' </remarks>
    ''' --------------------------------------------------
    Private Sub getSearchInfo_3(ByRef cliRet As clsMSRSearchOut)

        '** ログ出力 **
        CType(MyBase.TopLevelControl, TELREMEX.frmBase).log(
              TELREMEX.clsSysMst.logLevel.NRM,
              "getSearchInfo_3",
              "タブ３検索処理 START")

        ' Slot 0 is the search caption and slot 1 the latest/oldest caption; the summary splices
        ' them with lbl056 and lbl060 text.
        Dim aryRet(1) As String
        ' Only slot 0, the derived table, is assigned. The ON clause is passed inline and the
        ' WHERE argument is Nothing, which String.Format renders as empty text.
        Dim aryJoin(2) As String
        Dim cnt As Integer                              '件数カウント用

        Try
            ''------------------------------------------------------------------'
            ''　    検索件数のフラグ設定                                       '
            ''------------------------------------------------------------------'

            ' ** 検索件数用 **
            Dim indKensakuKensu As Boolean = True
            ' The first checked button gives the search number 1 to 5 sent as @SEARCH_NO_1.
            Select Case indKensakuKensu
                Case rdo051MSR010C120.Checked
                    aryRet(0) = rdo051MSR010C120.Text
                    cnt = 1
                Case rdo052MSR010C120.Checked
                    aryRet(0) = rdo052MSR010C120.Text
                    cnt = 2
                Case rdo053MSR010C120.Checked
                    aryRet(0) = rdo053MSR010C120.Text
                    cnt = 3
                Case rdo054MSR010C120.Checked
                    aryRet(0) = rdo054MSR010C120.Text
                    cnt = 4
                Case rdo055MSR010C120.Checked
                    aryRet(0) = rdo055MSR010C120.Text
                    cnt = 5
            End Select

            '** DBパラメータ 検索NO1 **
            cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam( _
                              0, Nothing, "@SEARCH_NO_1", 0, cnt))

            ''------------------------------------------------------------------'
            ''　    入院履歴のフラグ設定                                       '
            ''------------------------------------------------------------------'
            ' ** 入院履歴用 **
            Dim indjyunjyo As Boolean = True
            ' Reduces the saved result to one hospitalization per patient by grouping on
            ' PATIENT_NO and taking the highest or lowest HSP_HISTORY_NO.
            Select Case indjyunjyo
                '** 最新 の場合 **
                Case rdo058MSR010C120.Checked
                    aryRet(1) = rdo058MSR010C120.Text
                    ' Latest: MAX per patient, aliased HSP_HISTORY_NO so the inline ON clause can
                    ' read r.HSP_HISTORY_NO. Example: patient 10 saved with history numbers 1, 2
                    ' and 3 gives r = (10, 3), and the outer query emits one row per consultation
                    ' of hospitalization 3.
                    aryJoin(0) = _
                        " INNER JOIN (" & _
                        "SELECT r1.PATIENT_NO,MAX(r1.HSP_HISTORY_NO) AS HSP_HISTORY_NO " & _
                        " FROM MTT_SEARCH_RESULT AS r1 WHERE " & _
                        "r1.USER_CD      = @USER_CD   AND " & _
                        "r1.SEARCH_NO    = @SEARCH_NO_1 GROUP BY r1.PATIENT_NO)"
                '** 最古 の場合 **
                Case rdo059MSR010C120.Checked
                    aryRet(1) = rdo059MSR010C120.Text
                    ' Oldest: MIN per patient, so the same saved rows give r = (10, 1).
                    aryJoin(0) = _
                           " INNER JOIN (" & _
                           "SELECT r1.PATIENT_NO,MIN(r1.HSP_HISTORY_NO) AS HSP_HISTORY_NO " & _
                           " FROM MTT_SEARCH_RESULT AS r1 WHERE " & _
                           "r1.USER_CD      = @USER_CD   AND " & _
                           "r1.SEARCH_NO    = @SEARCH_NO_1 GROUP BY r1.PATIENT_NO)"
            End Select


            '** 検索条件サマリー **
            cliRet.AddCondition( _
                    New clsMSRSearchOut.clsCondition( _
                        0, Nothing, Nothing, Nothing, aryRet(0) & lbl056MSR010C120.Text.Substring(0, 8), Nothing))
            ' lbl056's caption is split at character 8: the first eight characters follow the
            ' search caption, and the rest precede the latest/oldest caption and lbl060's text. A
            ' caption shorter than eight characters makes Substring throw.
            cliRet.AddCondition( _
                    New clsMSRSearchOut.clsCondition( _
                        0, Nothing, Nothing, Nothing, lbl056MSR010C120.Text.Substring(8) & aryRet(1) & lbl060MSR010C120.Text, Nothing))

            '** 検索情報クラス **
            cliRet.Info = _
            New clsMSRSearchOut.clsInfo( _
            clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP, _
            Me.ctlText & System.Environment.NewLine & Me.lbl048MSR010C120.Text)

            '** SQL文 **
            cliRet.Sql = _
            String.Format( _
                    "INSERT INTO MTT_SEARCH_RESULT( " & _
                    "USER_CD,SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO," & _
                    "LASTUPDUSER_CD,LASTUPD_DT) " & _
                    "SELECT @USER_CD,@SEARCH_NO,QUAVOTEC_BASICINFO.PATIENT_NO," & _
                    "ISNULL(LORRIRIA_HSP.HSP_HISTORY_NO,0),ISNULL(LORRIRIA_CH.CH_NO,0)," & _
                    "@USER_CD," & _
                    "@LASTUPD_DT " & _
                    "FROM " & _
                    "QUAVOTEC_BASICINFO " & _
                    "     LEFT JOIN LORRIRIA_HSP ON QUAVOTEC_BASICINFO.PATIENT_NO     = LORRIRIA_HSP.PATIENT_NO " & _
                    "     LEFT JOIN LORRIRIA_CH  ON LORRIRIA_HSP.PATIENT_NO           = LORRIRIA_CH.PATIENT_NO " & _
                    "                      AND LORRIRIA_HSP.HSP_HISTORY_NO       = LORRIRIA_CH.HSP_HISTORY_NO" _
                    & "{0} AS r {1}{2}", aryJoin(0), _
                                        "  ON LORRIRIA_HSP.PATIENT_NO         = r.PATIENT_NO AND LORRIRIA_HSP.HSP_HISTORY_NO     = r.HSP_HISTORY_NO", _
                                        Nothing)
        Catch ex As Exception

            '** 例外発生時処理 **
            Throw

        End Try


    End Sub

#End Region

End Class
