Public Class sqlVer4_14_0_0

    ''' <summary>
    ''' Keeps XTM_VERSION to a single row. The DELETE clears whatever is there, then the INSERT
    ''' writes ID '1' with 4, 14, 0, 0 as the major, minor, build and revision numbers. The INSERT
    ''' must stay after the DELETE, or the DELETE would remove the new row as well. On an empty
    ''' table the guard skips the DELETE and only the INSERT runs. The date goes in as text from
    ''' Now.ToString, as culture-invariant ISO 8601 text, not as a parameter.
    ''' </summary>
    Public Shared ReadOnly sqlInsVersion As String _
        = "IF EXISTS (SELECT ID FROM XTM_VERSION ) DELETE FROM XTM_VERSION" & vbCrLf & vbCrLf _
        & "INSERT INTO XTM_VERSION" _
        & "(ID,MEG_VER,MIN_VER,BLD_VER,REV_VER,REMARKS,LASTUPDUSER_CD,LASTUPD_DT)" _
        & " VALUES(" & "'" & "1" & "'," _
        & 4 & "," _
        & 14 & "," _
        & 0 & "," _
        & 0 & "," _
        & "NULL" & "," _
        & "'" & TELREMEX.clsConst.CST_ADMIN_USER & "'," _
        & "'" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "')"

    '#######################################################################################################################################
    '１.革新版で設定値が追加されるケース
    '#######################################################################################################################################

    'XTM_ENV ディレクトリ、印刷用
    'ラベル印刷に関する設定値
    '管理物情報登録     MSR100F010
    Public Shared ReadOnly sql001 As String = "IF NOT EXISTS (SELECT * FROM [dbo].[XTM_ENV] WHERE [OPERATING_SET_CD] = '00103') INSERT INTO [dbo].[XTM_ENV] ([OPERATING_SET_CD],[GRP_CD],[PRD_CD],[GRP2_NM],[SET_NM],[EXPLANATION],[SET_VAL],[INPUT_DIV],[PREOPERATING_SET_CD],[DSPORDER],[DSP_CD],[LASTUPDUSER_CD]) VALUES ('00103','1','3','管理物情報','ﾊﾞｰｺｰﾄﾞ使用（貸出管理）','0:しない 1:する','0',0,'',101,'L1101','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' The `IF NOT EXISTS` guard keys only on `OPERATING_SET_CD`, so a rerun skips the whole row. A
    ''' `SET_VAL` a site has changed since the first run therefore survives, and so do any other
    ''' edited columns. A row with the same code but different content is never corrected by this
    ''' statement.
    ''' </summary>
    Public Shared ReadOnly sql002 As String = "IF NOT EXISTS (SELECT * FROM [dbo].[XTM_ENV] WHERE [OPERATING_SET_CD] = '00104') INSERT INTO [dbo].[XTM_ENV] ([OPERATING_SET_CD],[GRP_CD],[PRD_CD],[GRP2_NM],[SET_NM],[EXPLANATION],[SET_VAL],[INPUT_DIV],[PREOPERATING_SET_CD],[DSPORDER],[DSP_CD],[LASTUPDUSER_CD]) VALUES ('00104','3','3','管理物情報','ﾊﾞｰｺｰﾄﾞ明細登録画面印刷表示有無','0:いいえ 1:はい','0',0,'',102,'L3102','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' The VB pair `""MI""` becomes one double-quote character on each side, so the SQL literal
    ''' holds `"MI"` with its quotes. Inside a single-quoted T-SQL string that character needs no
    ''' escaping. `INPUT_DIV` is 1 here, unlike the 0 of the 0/1 settings above and the 2 of the two
    ''' numeric settings below. The default `SET_VAL` is `MI`, one of the three values its own
    ''' `EXPLANATION` text lists.
    ''' </summary>
    Public Shared ReadOnly sql003 As String = "IF NOT EXISTS (SELECT * FROM [dbo].[XTM_ENV] WHERE [OPERATING_SET_CD] = '00105') INSERT INTO [dbo].[XTM_ENV] ([OPERATING_SET_CD],[GRP_CD],[PRD_CD],[GRP2_NM],[SET_NM],[EXPLANATION],[SET_VAL],[INPUT_DIV],[PREOPERATING_SET_CD],[DSPORDER],[DSP_CD],[LASTUPDUSER_CD]) VALUES ('00105','2','3','管理物情報','ﾊﾞｰｺｰﾄﾞ順 ""MI""の組合せ','I＝患者番号,M＝管理物ｺｰﾄﾞ  設定可能値は、MI、IM、I の３種類','MI',1,'',103,'L2103','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' This setting and the next one together give a start and end digit within a ten-digit number.
    ''' Their defaults of 1 and 10 cover the whole number: start 1 and end 10 span all ten digits.
    ''' The start row is stored as text in `SET_VAL`, so nothing in this SQL stops a start greater
    ''' than the end or a value outside 1 to 10.
    ''' </summary>
    Public Shared ReadOnly sql004 As String = "IF NOT EXISTS (SELECT * FROM [dbo].[XTM_ENV] WHERE [OPERATING_SET_CD] = '00106') INSERT INTO [dbo].[XTM_ENV] ([OPERATING_SET_CD],[GRP_CD],[PRD_CD],[GRP2_NM],[SET_NM],[EXPLANATION],[SET_VAL],[INPUT_DIV],[PREOPERATING_SET_CD],[DSPORDER],[DSP_CD],[LASTUPDUSER_CD]) VALUES ('00106','2','3','管理物情報','患者番号10桁の中で、バーコードに出力する先頭桁(1～10までの数値）','１から１０までの値を入力してください。','1',2,'',104,'L2104','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' Across `sql001` to `sql005`, `DSP_CD` is `L`, then `GRP_CD`, then `DSPORDER`. For example,
    ''' `GRP_CD` '2' with `DSPORDER` 105 gives `L2105` here, and `GRP_CD` '3' with 102 gives `L3102`
    ''' in `sql002`. A new setting added to this block should keep `DSPORDER` consecutive and build
    ''' `DSP_CD` the same way, or the rows will not line up with their neighbours.
    ''' </summary>
    Public Shared ReadOnly sql005 As String = "IF NOT EXISTS (SELECT * FROM [dbo].[XTM_ENV] WHERE [OPERATING_SET_CD] = '00107') INSERT INTO [dbo].[XTM_ENV] ([OPERATING_SET_CD],[GRP_CD],[PRD_CD],[GRP2_NM],[SET_NM],[EXPLANATION],[SET_VAL],[INPUT_DIV],[PREOPERATING_SET_CD],[DSPORDER],[DSP_CD],[LASTUPDUSER_CD]) VALUES ('00107','2','3','管理物情報','患者番号10桁の中で、バーコードに出力する最終桁(1～10までの数値）','１から１０までの値を入力してください。','10',2,'',105,'L2105','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    '診療情報VB変更
    Public Shared ReadOnly sql006 As String = "UPDATE [dbo].[XTM_FUNCTION] SET [FNC_NM] = '印刷''CRLF''（診療情報）', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [FNC_NO] = 101"

    '貸出管理用印刷メニュー追加
    Public Shared ReadOnly sql007 As String = "IF NOT EXISTS (SELECT * FROM [dbo].[XTM_FUNCTION] WHERE [FNC_NO] = 102) INSERT INTO [dbo].[XTM_FUNCTION] ([FNC_NO],[FNC_CD],[FNC_NM],[PRD_NO],[ICON_ID],[DLL_CD],[DSPORDER],[LASTUPDUSER_CD]) VALUES (102,'BCP020F010','印刷''CRLF''（貸出管理）',6,34,'BCP',102,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' `BCP020F010` is the same code that `sql007` writes into `FNC_CD` for function 102, so this
    ''' row attaches a report to the new menu entry. The guard tests both `SCREEN_CD` and
    ''' `LEDGERSHEET_CD`, so one screen can carry several report rows. Each of `sql008` to `sql010`
    ''' is skipped independently if its own pair already exists.
    ''' </summary>
    Public Shared ReadOnly sql008 As String = "IF NOT EXISTS (SELECT * FROM [dbo].[XTM_PRINTSETTING_ACCESS] WHERE [SCREEN_CD] = 'BCP020F010' AND [LEDGERSHEET_CD] = 'BCP020R010') INSERT INTO [dbo].[XTM_PRINTSETTING_ACCESS] ([SCREEN_CD],[LEDGERSHEET_CD],[FILE_NM],[REPORT_NM],[NUMBERPRINTED],[LASTUPDUSER_CD]) VALUES ('BCP020F010','BCP020R010','BT4bcpr.mdb','BCP020R010',1,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' Same screen and same `FILE_NM` as `sql008`. Only the ledger sheet code and the matching
    ''' `REPORT_NM` change, and these move together.
    ''' </summary>
    Public Shared ReadOnly sql009 As String = "IF NOT EXISTS (SELECT * FROM [dbo].[XTM_PRINTSETTING_ACCESS] WHERE [SCREEN_CD] = 'BCP020F010' AND [LEDGERSHEET_CD] = 'BCP020R020') INSERT INTO [dbo].[XTM_PRINTSETTING_ACCESS] ([SCREEN_CD],[LEDGERSHEET_CD],[FILE_NM],[REPORT_NM],[NUMBERPRINTED],[LASTUPDUSER_CD]) VALUES ('BCP020F010','BCP020R020','BT4bcpr.mdb','BCP020R020',1,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' This is the third and last report row for `BCP020F010`. `NUMBERPRINTED` is 1 on all three
    ''' rows.
    ''' </summary>
    Public Shared ReadOnly sql010 As String = "IF NOT EXISTS (SELECT * FROM [dbo].[XTM_PRINTSETTING_ACCESS] WHERE [SCREEN_CD] = 'BCP020F010' AND [LEDGERSHEET_CD] = 'BCP020R030') INSERT INTO [dbo].[XTM_PRINTSETTING_ACCESS] ([SCREEN_CD],[LEDGERSHEET_CD],[FILE_NM],[REPORT_NM],[NUMBERPRINTED],[LASTUPDUSER_CD]) VALUES ('BCP020F010','BCP020R030','BT4bcpr.mdb','BCP020R030',1,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    'MTM_SEARCH_CSV_FIELD 更新
    Public Shared ReadOnly sql011 As String = "UPDATE [dbo].[MTM_SEARCH_CSV_FIELD] SET [CONVERTING] = 'DT', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [TABLE_CD] = 15 AND [FIELD_CD] = 28"
    ''' <summary>
    ''' The `CONVERTING` UPDATEs have no existence guard. A missing `TABLE_CD`/`FIELD_CD` row
    ''' affects zero rows without raising an error. A rerun writes the same `DT` value again with a
    ''' fresh timestamp. The ISO 8601 form with the literal `T` is read by SQL Server's `datetime`
    ''' the same way under any session language or `DATEFORMAT`.
    ''' </summary>
    Public Shared ReadOnly sql012 As String = "UPDATE [dbo].[MTM_SEARCH_CSV_FIELD] SET [CONVERTING] = 'DT', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [TABLE_CD] = 15 AND [FIELD_CD] = 29"
    ''' <summary>
    ''' `FIELD_CD` 30 continues the run of consecutive fields in `TABLE_CD` 15.
    ''' </summary>
    Public Shared ReadOnly sql013 As String = "UPDATE [dbo].[MTM_SEARCH_CSV_FIELD] SET [CONVERTING] = 'DT', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [TABLE_CD] = 15 AND [FIELD_CD] = 30"
    ''' <summary>
    ''' `FIELD_CD` 31 in `TABLE_CD` 15.
    ''' </summary>
    Public Shared ReadOnly sql014 As String = "UPDATE [dbo].[MTM_SEARCH_CSV_FIELD] SET [CONVERTING] = 'DT', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [TABLE_CD] = 15 AND [FIELD_CD] = 31"
    ''' <summary>
    ''' `FIELD_CD` 32 in `TABLE_CD` 15.
    ''' </summary>
    Public Shared ReadOnly sql015 As String = "UPDATE [dbo].[MTM_SEARCH_CSV_FIELD] SET [CONVERTING] = 'DT', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [TABLE_CD] = 15 AND [FIELD_CD] = 32"
    ''' <summary>
    ''' `FIELD_CD` 33 in `TABLE_CD` 15.
    ''' </summary>
    Public Shared ReadOnly sql016 As String = "UPDATE [dbo].[MTM_SEARCH_CSV_FIELD] SET [CONVERTING] = 'DT', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [TABLE_CD] = 15 AND [FIELD_CD] = 33"
    ''' <summary>
    ''' `FIELD_CD` 34 in `TABLE_CD` 15.
    ''' </summary>
    Public Shared ReadOnly sql017 As String = "UPDATE [dbo].[MTM_SEARCH_CSV_FIELD] SET [CONVERTING] = 'DT', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [TABLE_CD] = 15 AND [FIELD_CD] = 34"
    ''' <summary>
    ''' `FIELD_CD` 35 in `TABLE_CD` 15.
    ''' </summary>
    Public Shared ReadOnly sql018 As String = "UPDATE [dbo].[MTM_SEARCH_CSV_FIELD] SET [CONVERTING] = 'DT', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [TABLE_CD] = 15 AND [FIELD_CD] = 35"
    ''' <summary>
    ''' `FIELD_CD` 36 in `TABLE_CD` 15.
    ''' </summary>
    Public Shared ReadOnly sql019 As String = "UPDATE [dbo].[MTM_SEARCH_CSV_FIELD] SET [CONVERTING] = 'DT', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [TABLE_CD] = 15 AND [FIELD_CD] = 36"
    ''' <summary>
    ''' `FIELD_CD` 37 in `TABLE_CD` 15.
    ''' </summary>
    Public Shared ReadOnly sql020 As String = "UPDATE [dbo].[MTM_SEARCH_CSV_FIELD] SET [CONVERTING] = 'DT', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [TABLE_CD] = 15 AND [FIELD_CD] = 37"
    ''' <summary>
    ''' `FIELD_CD` 38 in `TABLE_CD` 15.
    ''' </summary>
    Public Shared ReadOnly sql021 As String = "UPDATE [dbo].[MTM_SEARCH_CSV_FIELD] SET [CONVERTING] = 'DT', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [TABLE_CD] = 15 AND [FIELD_CD] = 38"
    ''' <summary>
    ''' `FIELD_CD` 39 closes the `TABLE_CD` 15 run. `sql011` to `sql022` cover fields 28 through 39,
    ''' twelve statements with no gaps.
    ''' </summary>
    Public Shared ReadOnly sql022 As String = "UPDATE [dbo].[MTM_SEARCH_CSV_FIELD] SET [CONVERTING] = 'DT', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [TABLE_CD] = 15 AND [FIELD_CD] = 39"

    ''' <summary>
    ''' This is the only field changed in `TABLE_CD` 22. The SET clause is identical to the
    ''' `TABLE_CD` 15 statements; only the key differs.
    ''' </summary>
    Public Shared ReadOnly sql023 As String = "UPDATE [dbo].[MTM_SEARCH_CSV_FIELD] SET [CONVERTING] = 'DT', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [TABLE_CD] = 22 AND [FIELD_CD] = 9"

    ''' <summary>
    ''' The five `TABLE_CD` 31 fields step by seven: 32, 39, 46, 53, 60. They are not a contiguous
    ''' run like `TABLE_CD` 15, so each field needs its own statement.
    ''' </summary>
    Public Shared ReadOnly sql024 As String = "UPDATE [dbo].[MTM_SEARCH_CSV_FIELD] SET [CONVERTING] = 'DT', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [TABLE_CD] = 31 AND [FIELD_CD] = 32"
    ''' <summary>
    ''' `FIELD_CD` 39, seven after 32.
    ''' </summary>
    Public Shared ReadOnly sql025 As String = "UPDATE [dbo].[MTM_SEARCH_CSV_FIELD] SET [CONVERTING] = 'DT', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [TABLE_CD] = 31 AND [FIELD_CD] = 39"
    ''' <summary>
    ''' `FIELD_CD` 46, seven after 39.
    ''' </summary>
    Public Shared ReadOnly sql026 As String = "UPDATE [dbo].[MTM_SEARCH_CSV_FIELD] SET [CONVERTING] = 'DT', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [TABLE_CD] = 31 AND [FIELD_CD] = 46"
    ''' <summary>
    ''' `FIELD_CD` 53, seven after 46.
    ''' </summary>
    Public Shared ReadOnly sql027 As String = "UPDATE [dbo].[MTM_SEARCH_CSV_FIELD] SET [CONVERTING] = 'DT', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [TABLE_CD] = 31 AND [FIELD_CD] = 53"
    ''' <summary>
    ''' `FIELD_CD` 60, the last of the `TABLE_CD` 31 fields.
    ''' </summary>
    Public Shared ReadOnly sql028 As String = "UPDATE [dbo].[MTM_SEARCH_CSV_FIELD] SET [CONVERTING] = 'DT', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [TABLE_CD] = 31 AND [FIELD_CD] = 60"

    '初期表示したい
    Public Shared ReadOnly sql029 As String = "UPDATE [dbo].[XTM_ITEMLIST] SET [CHKSTATE] = -1, [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [SCREEN_CD] = 'MSR160F010' AND [GRID_CD] = '1' AND [KEY_NO] = 'c19001MSR160F010'"
    ''' <summary>
    ''' `sql029` and `sql030` touch two different `KEY_NO` rows of the same `MSR160F010` grid '1'
    ''' and set opposite `CHKSTATE` values, -1 and 0. Swapping their WHERE keys would swap which
    ''' column ends up in which state. Both are plain UPDATEs, so an absent row is skipped silently.
    ''' </summary>
    Public Shared ReadOnly sql030 As String = "UPDATE [dbo].[XTM_ITEMLIST] SET [CHKSTATE] = 0, [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [SCREEN_CD] = 'MSR160F010' AND [GRID_CD] = '1' AND [KEY_NO] = 'c26001MSR160F010'"

    '初期表示したくない
    Public Shared ReadOnly sql031 As String = "UPDATE [dbo].[XTM_ITEMLIST] SET [CHKSTATE] = -1, [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [SCREEN_CD] = 'MSR170F010' AND [GRID_CD] = '1' AND [KEY_NO] = 'c13001MSR170F010'"
    ''' <summary>
    ''' This follows the same -1 then 0 pattern as `sql029`/`sql030`, applied to `MSR170F010` grid
    ''' '1' with keys `c13001` and `c20001`.
    ''' </summary>
    Public Shared ReadOnly sql032 As String = "UPDATE [dbo].[XTM_ITEMLIST] SET [CHKSTATE] = 0, [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [SCREEN_CD] = 'MSR170F010' AND [GRID_CD] = '1' AND [KEY_NO] = 'c20001MSR170F010'"

    '#######################################################################################################################################
    '２.名前の変更
    '#######################################################################################################################################

    '最新抑制圏→最新診療圏 （一覧、出力）
    '最新診療圏
    Public Shared ReadOnly sql033 As String = "UPDATE [dbo].[XTM_ITEMLIST] SET [DSP_NM] = '最新診療圏', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [SCREEN_CD] = 'MSR030F010' AND [GRID_CD] = 'dgv001MSR030F010' AND [KEY_NO] = 'c10001MSR030F010'"
    ''' <summary>
    ''' For these screens `GRID_CD` is `dgv001` followed by the screen code, and `KEY_NO` is a
    ''' column prefix followed by the screen code. `MSR030F010` and `MSR040F010` use `c10001`, while
    ''' `MSR050F010` onward use `c11001`. A key built with the wrong prefix matches no row, and the
    ''' UPDATE silently changes nothing.
    ''' </summary>
    Public Shared ReadOnly sql034 As String = "UPDATE [dbo].[XTM_ITEMLIST] SET [DSP_NM] = '最新診療圏', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [SCREEN_CD] = 'MSR040F010' AND [GRID_CD] = 'dgv001MSR040F010' AND [KEY_NO] = 'c10001MSR040F010'"

    ''' <summary>
    ''' From `MSR050F010` onward the column key becomes `c11001`. The `dgv001` grid pattern is
    ''' unchanged.
    ''' </summary>
    Public Shared ReadOnly sql035 As String = "UPDATE [dbo].[XTM_ITEMLIST] SET [DSP_NM] = '最新診療圏', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [SCREEN_CD] = 'MSR050F010' AND [GRID_CD] = 'dgv001MSR050F010' AND [KEY_NO] = 'c11001MSR050F010'"
    ''' <summary>
    ''' `MSR060F010`, with the same `dgv001`/`c11001` pattern.
    ''' </summary>
    Public Shared ReadOnly sql036 As String = "UPDATE [dbo].[XTM_ITEMLIST] SET [DSP_NM] = '最新診療圏', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [SCREEN_CD] = 'MSR060F010' AND [GRID_CD] = 'dgv001MSR060F010' AND [KEY_NO] = 'c11001MSR060F010'"
    ''' <summary>
    ''' `MSR070F010`.
    ''' </summary>
    Public Shared ReadOnly sql037 As String = "UPDATE [dbo].[XTM_ITEMLIST] SET [DSP_NM] = '最新診療圏', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [SCREEN_CD] = 'MSR070F010' AND [GRID_CD] = 'dgv001MSR070F010' AND [KEY_NO] = 'c11001MSR070F010'"
    ''' <summary>
    ''' `MSR080F010`.
    ''' </summary>
    Public Shared ReadOnly sql038 As String = "UPDATE [dbo].[XTM_ITEMLIST] SET [DSP_NM] = '最新診療圏', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [SCREEN_CD] = 'MSR080F010' AND [GRID_CD] = 'dgv001MSR080F010' AND [KEY_NO] = 'c11001MSR080F010'"
    ''' <summary>
    ''' `MSR090F010`.
    ''' </summary>
    Public Shared ReadOnly sql039 As String = "UPDATE [dbo].[XTM_ITEMLIST] SET [DSP_NM] = '最新診療圏', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [SCREEN_CD] = 'MSR090F010' AND [GRID_CD] = 'dgv001MSR090F010' AND [KEY_NO] = 'c11001MSR090F010'"
    ''' <summary>
    ''' `MSR100F010`.
    ''' </summary>
    Public Shared ReadOnly sql040 As String = "UPDATE [dbo].[XTM_ITEMLIST] SET [DSP_NM] = '最新診療圏', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [SCREEN_CD] = 'MSR100F010' AND [GRID_CD] = 'dgv001MSR100F010' AND [KEY_NO] = 'c11001MSR100F010'"
    ''' <summary>
    ''' `MSR110F010`.
    ''' </summary>
    Public Shared ReadOnly sql041 As String = "UPDATE [dbo].[XTM_ITEMLIST] SET [DSP_NM] = '最新診療圏', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [SCREEN_CD] = 'MSR110F010' AND [GRID_CD] = 'dgv001MSR110F010' AND [KEY_NO] = 'c11001MSR110F010'"
    ''' <summary>
    ''' `MSR120F010`.
    ''' </summary>
    Public Shared ReadOnly sql042 As String = "UPDATE [dbo].[XTM_ITEMLIST] SET [DSP_NM] = '最新診療圏', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [SCREEN_CD] = 'MSR120F010' AND [GRID_CD] = 'dgv001MSR120F010' AND [KEY_NO] = 'c11001MSR120F010'"
    ''' <summary>
    ''' `MSR130F010`.
    ''' </summary>
    Public Shared ReadOnly sql043 As String = "UPDATE [dbo].[XTM_ITEMLIST] SET [DSP_NM] = '最新診療圏', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [SCREEN_CD] = 'MSR130F010' AND [GRID_CD] = 'dgv001MSR130F010' AND [KEY_NO] = 'c11001MSR130F010'"
    ''' <summary>
    ''' `MSR140F010`.
    ''' </summary>
    Public Shared ReadOnly sql044 As String = "UPDATE [dbo].[XTM_ITEMLIST] SET [DSP_NM] = '最新診療圏', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [SCREEN_CD] = 'MSR140F010' AND [GRID_CD] = 'dgv001MSR140F010' AND [KEY_NO] = 'c11001MSR140F010'"
    ''' <summary>
    ''' `MSR150F010` ends the run of screens whose codes step by 10 and use the `dgv001` grid
    ''' pattern. `MSR180F010` (`sql056`) follows the same pattern later.
    ''' </summary>
    Public Shared ReadOnly sql045 As String = "UPDATE [dbo].[XTM_ITEMLIST] SET [DSP_NM] = '最新診療圏', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [SCREEN_CD] = 'MSR150F010' AND [GRID_CD] = 'dgv001MSR150F010' AND [KEY_NO] = 'c11001MSR150F010'"

    ''' <summary>
    ''' `MSR160F010` names its grids with the plain codes '1' to '5' instead of `dgv001` plus the
    ''' screen code. The same `KEY_NO` therefore has to be renamed once per grid, which takes five
    ''' statements, `sql046` to `sql050`. Missing one leaves that grid with the old caption.
    ''' </summary>
    Public Shared ReadOnly sql046 As String = "UPDATE [dbo].[XTM_ITEMLIST] SET [DSP_NM] = '最新診療圏', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [SCREEN_CD] = 'MSR160F010' AND [GRID_CD] = '1' AND [KEY_NO] = 'c11001MSR160F010'"
    ''' <summary>
    ''' Grid '2' of `MSR160F010`.
    ''' </summary>
    Public Shared ReadOnly sql047 As String = "UPDATE [dbo].[XTM_ITEMLIST] SET [DSP_NM] = '最新診療圏', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [SCREEN_CD] = 'MSR160F010' AND [GRID_CD] = '2' AND [KEY_NO] = 'c11001MSR160F010'"
    ''' <summary>
    ''' Grid '3' of `MSR160F010`.
    ''' </summary>
    Public Shared ReadOnly sql048 As String = "UPDATE [dbo].[XTM_ITEMLIST] SET [DSP_NM] = '最新診療圏', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [SCREEN_CD] = 'MSR160F010' AND [GRID_CD] = '3' AND [KEY_NO] = 'c11001MSR160F010'"
    ''' <summary>
    ''' Grid '4' of `MSR160F010`.
    ''' </summary>
    Public Shared ReadOnly sql049 As String = "UPDATE [dbo].[XTM_ITEMLIST] SET [DSP_NM] = '最新診療圏', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [SCREEN_CD] = 'MSR160F010' AND [GRID_CD] = '4' AND [KEY_NO] = 'c11001MSR160F010'"
    ''' <summary>
    ''' Grid '5' of `MSR160F010`, the last of the five.
    ''' </summary>
    Public Shared ReadOnly sql050 As String = "UPDATE [dbo].[XTM_ITEMLIST] SET [DSP_NM] = '最新診療圏', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [SCREEN_CD] = 'MSR160F010' AND [GRID_CD] = '5' AND [KEY_NO] = 'c11001MSR160F010'"

    ''' <summary>
    ''' `MSR170F010` uses the same '1' to '5' grid codes as `MSR160F010`, so `sql051` to `sql055`
    ''' repeat that five-statement set with only the screen code changed in `SCREEN_CD` and
    ''' `KEY_NO`.
    ''' </summary>
    Public Shared ReadOnly sql051 As String = "UPDATE [dbo].[XTM_ITEMLIST] SET [DSP_NM] = '最新診療圏', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [SCREEN_CD] = 'MSR170F010' AND [GRID_CD] = '1' AND [KEY_NO] = 'c11001MSR170F010'"
    ''' <summary>
    ''' Grid '2' of `MSR170F010`.
    ''' </summary>
    Public Shared ReadOnly sql052 As String = "UPDATE [dbo].[XTM_ITEMLIST] SET [DSP_NM] = '最新診療圏', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [SCREEN_CD] = 'MSR170F010' AND [GRID_CD] = '2' AND [KEY_NO] = 'c11001MSR170F010'"
    ''' <summary>
    ''' Grid '3' of `MSR170F010`.
    ''' </summary>
    Public Shared ReadOnly sql053 As String = "UPDATE [dbo].[XTM_ITEMLIST] SET [DSP_NM] = '最新診療圏', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [SCREEN_CD] = 'MSR170F010' AND [GRID_CD] = '3' AND [KEY_NO] = 'c11001MSR170F010'"
    ''' <summary>
    ''' Grid '4' of `MSR170F010`.
    ''' </summary>
    Public Shared ReadOnly sql054 As String = "UPDATE [dbo].[XTM_ITEMLIST] SET [DSP_NM] = '最新診療圏', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [SCREEN_CD] = 'MSR170F010' AND [GRID_CD] = '4' AND [KEY_NO] = 'c11001MSR170F010'"
    ''' <summary>
    ''' Grid '5' of `MSR170F010`.
    ''' </summary>
    Public Shared ReadOnly sql055 As String = "UPDATE [dbo].[XTM_ITEMLIST] SET [DSP_NM] = '最新診療圏', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [SCREEN_CD] = 'MSR170F010' AND [GRID_CD] = '5' AND [KEY_NO] = 'c11001MSR170F010'"

    '最新抑制圏→最新診療圏 （一覧、出力）
    Public Shared ReadOnly sql056 As String = "UPDATE [dbo].[XTM_ITEMLIST] SET [DSP_NM] = '最新診療圏', [LASTUPDUSER_CD] = '" & TELREMEX.clsConst.CST_ADMIN_USER & "', [LASTUPD_DT] = '" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE [SCREEN_CD] = 'MSR180F010' AND [GRID_CD] = 'dgv001MSR180F010' AND [KEY_NO] = 'c11001MSR180F010'"

    '印刷用テーブルを造る
    Public Shared ReadOnly sql057 As String = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[LTW_PRINT_TABLE]') AND type in (N'U')) DROP TABLE [dbo].[LTW_PRINT_TABLE]"
    ''' <summary>
    ''' This must run after `sql057`: CREATE TABLE fails if `LTW_PRINT_TABLE` already exists.
    ''' Running the drop first discards any rows the table held. The clustered key is (`HOST_NM`,
    ''' `DSPORDER`), so each host keeps its own ordered list. With `IGNORE_DUP_KEY` OFF, inserting a
    ''' second row with the same host and order is rejected. `LASTUPDUSER_CD` and `LASTUPD_DT` are
    ''' NOT NULL and get no default here, so until `sql059` and `sql060` run, every insert must
    ''' supply both.
    ''' </summary>
    Public Shared ReadOnly sql058 As String = "CREATE TABLE [dbo].[LTW_PRINT_TABLE](" _
                                            & "	[HOST_NM] [nvarchar](64) NOT NULL," _
                                            & "	[PATIENT_NO] [nvarchar](10) NULL," _
                                            & "	[BYOREKI_NO] [nvarchar](10) NULL," _
                                            & "	[PATIENT_KNM] [nvarchar](30) NULL," _
                                            & "	[PATIENT_NM] [nvarchar](20) NULL," _
                                            & "	[GENDER_CD] [nvarchar](1) NULL," _
                                            & "	[GENDER_NM] [nvarchar](2) NULL," _
                                            & "	[BIRTH_DT] [datetime] NULL," _
                                            & "	[MNGITEM_CD] [nvarchar](2) NULL," _
                                            & "	[MNGITEM_NM] [nvarchar](7) NULL," _
                                            & "	[DIV1_CD] [nvarchar](10) NULL," _
                                            & "	[DIV1_NM] [nvarchar](10) NULL," _
                                            & "	[DIV2_CD] [nvarchar](10) NULL," _
                                            & "	[DIV2_NM] [nvarchar](10) NULL," _
                                            & "	[DATE1] [datetime] NULL," _
                                            & "	[DATE2] [datetime] NULL," _
                                            & "	[FIRSTRECEIVING_DT] [datetime] NULL," _
                                            & "	[LASTRECEIVING_DT] [datetime] NULL," _
                                            & "	[RECIPIENT_CD] [nvarchar](8) NULL," _
                                            & "	[RECIPIENT_NM] [nvarchar](20) NULL," _
                                            & "	[MNGSTATUS_CD] [nvarchar](2) NULL," _
                                            & "	[MNGSTATUS_NM] [nvarchar](10) NULL," _
                                            & "	[KEEPLCT_CD] [nvarchar](2) NULL," _
                                            & "	[KEEPLCT_NM] [nvarchar](10) NULL," _
                                            & "	[DOCTOR_CD] [nvarchar](8) NULL," _
                                            & "	[DOCTOR_NM] [nvarchar](20) NULL," _
                                            & "	[MNGITEMCMB1_CD] [nvarchar](2) NULL," _
                                            & "	[MNGITEMCMB1_NM] [nvarchar](10) NULL," _
                                            & "	[MNGITEMCMB2_CD] [nvarchar](2) NULL," _
                                            & "	[MNGITEMCMB2_NM] [nvarchar](10) NULL," _
                                            & "	[MNGITEMTEXT1] [nvarchar](10) NULL," _
                                            & "	[MNGITEMTEXT2] [nvarchar](10) NULL," _
                                            & "	[MNGITEMCHK1] [int] NULL," _
                                            & "	[MNGITEMCHK2] [int] NULL," _
                                            & "	[MNGITEMCHK3] [int] NULL," _
                                            & "	[MNGITEMCHK4] [int] NULL," _
                                            & "	[VOLUMEKEY_NM] [nvarchar](1) NULL," _
                                            & "	[MNGITEM_REMARKS] [nvarchar](100) NULL," _
                                            & "	[BARCODE] [nvarchar](255) NULL," _
                                            & "	[CHECK_FLG] [int] NULL," _
                                            & "	[DSPORDER] [int] NOT NULL," _
                                            & "	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL," _
                                            & "	[LASTUPD_DT] [datetime] NOT NULL," _
                                            & " CONSTRAINT [PK_LTW_PRINT_TABLE_IDX] PRIMARY KEY CLUSTERED (" _
                                            & "	[HOST_NM] ASC," _
                                            & "	[DSPORDER] ASC" _
                                            & ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" _
                                            & ") ON [PRIMARY]"
    ''' <summary>
    ''' This adds an unnamed default constraint, so SQL Server generates its name. A column can
    ''' carry only one default, so this statement works once per freshly created table, which is why
    ''' it follows `sql058`. The admin user code is fixed into the constraint text when the class
    ''' initializes.
    ''' </summary>
    Public Shared ReadOnly sql059 As String = "ALTER TABLE [dbo].[LTW_PRINT_TABLE] ADD  DEFAULT ('" & TELREMEX.clsConst.CST_ADMIN_USER & "') FOR [LASTUPDUSER_CD]"
    ''' <summary>
    ''' `getdate()` is evaluated by the server on each insert that omits `LASTUPD_DT`. This differs
    ''' from the `Now` text baked into the other statements, which stays fixed at the moment the
    ''' class was initialized.
    ''' </summary>
    Public Shared ReadOnly sql060 As String = "ALTER TABLE [dbo].[LTW_PRINT_TABLE] ADD  DEFAULT (getdate()) FOR [LASTUPD_DT]"

End Class
