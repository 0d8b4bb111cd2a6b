''' <summary>
''' Each field holds one SQL statement, and the statements keep data only when run in field-name
''' order. Shared ReadOnly initializers run once, when the class is first used. So CST_ADMIN_USER
''' and the Now timestamp in sql004 are fixed into the text at that moment, not when each statement
''' runs. A table that keeps its data is rebuilt in these steps: SELECT INTO a _TEMP copy, drop the
''' table, create it, add the defaults, insert the rows back, then drop the copy. Swapping the copy
''' and the drop loses every row. No statement here opens a transaction, so a failure partway leaves
''' behind whatever the earlier statements already did.
''' </summary>
Public Class sqlVer4_12_0_0

    '================================================================================
    '  機能：XTM_VERSIONテーブル作成
    '================================================================================
    Public Shared ReadOnly sql000 As String = _
        "IF  EXISTS (SELECT * FROM sys.objects " _
        & "WHERE object_id = OBJECT_ID(N'[dbo].[XTM_VERSION]') " _
        & "AND type in (N'U')) " _
        & "DROP TABLE [dbo].[XTM_VERSION]"

    ''' <summary>
    ''' sql000 drops the table, which discards any existing row. Afterwards the table holds only
    ''' what sql004 writes: ID '1' with 4, 12, 0 and 0 as MEG_VER, MIN_VER, BLD_VER and REV_VER. ID
    ''' is a one-character primary key, so a second row needs a different ID character.
    ''' </summary>
    Public Shared ReadOnly sql001 As String = _
        "CREATE TABLE [dbo].[XTM_VERSION]( " _
        & "[ID] [nvarchar](1) NOT NULL, " _
        & "[MEG_VER] [int] NOT NULL, " _
        & "[MIN_VER] [int] NOT NULL, " _
        & "[BLD_VER] [int] NOT NULL, " _
        & "[REV_VER] [int] NOT NULL, " _
        & "[REMARKS] [nvarchar](200) NULL, " _
        & "[LASTUPDUSER_CD] [nvarchar](8) NOT NULL, " _
        & "[LASTUPD_DT] [datetime] NOT NULL, " _
        & "CONSTRAINT [PK_XTM_VERSION_IDX] PRIMARY KEY CLUSTERED " _
        & "( " _
        & "[ID] ASC)WITH (PAD_INDEX  = OFF, " _
        & "STATISTICS_NORECOMPUTE  = OFF, " _
        & "IGNORE_DUP_KEY = OFF, " _
        & "ALLOW_ROW_LOCKS  = ON, " _
        & "ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]) ON [PRIMARY]"

    ''' <summary>
    ''' The constant is concatenated straight into the SQL text. It must contain no single quote,
    ''' and it must fit the 8-character column for any insert that relies on this default.
    ''' </summary>
    Public Shared ReadOnly sql002 As String = _
        "ALTER TABLE [dbo].[XTM_VERSION] " _
        & "ADD  DEFAULT ('" & TELREMEX.clsConst.CST_ADMIN_USER & "') FOR [LASTUPDUSER_CD]"

    ''' <summary>
    ''' This default uses the server clock. sql004 passes LASTUPD_DT itself from the client's Now,
    ''' so the version row it writes does not take this default.
    ''' </summary>
    Public Shared ReadOnly sql003 As String = _
        "ALTER TABLE [dbo].[XTM_VERSION] " _
        & "ADD  DEFAULT (getdate()) FOR [LASTUPD_DT]"

    '================================================================================
    '  機能：XTM_VERSIONへレコードINSERT
    '================================================================================
    Public Shared ReadOnly sql004 As String = _
        "IF EXISTS (SELECT ID FROM XTM_VERSION ) DELETE FROM XTM_VERSION" & vbCrLf & vbCrLf _
        & "INSERT INTO " _
        & "XTM_VERSION(ID,MEG_VER,MIN_VER,BLD_VER,REV_VER,REMARKS,LASTUPDUSER_CD,LASTUPD_DT) " _
        & "VALUES('1',4,12,0,0,NULL,'" & TELREMEX.clsConst.CST_ADMIN_USER & "','" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & _
        "')"

    '================================================================================
    '  機能：貸出アイテムテーブル[LORRIRIA_LENDITM]のRECORD_BARCODEバーコードカラム追加
    '================================================================================
    Public Shared ReadOnly sql005 As String = _
        "SELECT * INTO [dbo].[LORRIRIA_LENDITM_TEMP] FROM [dbo].[LORRIRIA_LENDITM]"

    ''' <summary>
    ''' Run this only after sql005 has copied every row into LORRIRIA_LENDITM_TEMP, or the lending rows
    ''' are gone for good. SELECT INTO fails when its target table already exists. So a
    ''' LORRIRIA_LENDITM_TEMP left over from an earlier failed run must be handled before sql005 can run
    ''' again.
    ''' </summary>
    Public Shared ReadOnly sql006 As String = _
    "IF  EXISTS (SELECT * FROM sys.objects " _
    & "WHERE object_id = OBJECT_ID(N'[dbo].[LORRIRIA_LENDITM]') " _
    & "AND type in (N'U')) " _
    & "DROP TABLE [dbo].[LORRIRIA_LENDITM]"

    ''' <summary>
    ''' The columns match the old table, plus one nvarchar(25) barcode column per item: RECORD,
    ''' SUMMARY and OTHER1 to OTHER3. SELECT INTO does not carry a primary key over to the _TEMP
    ''' copy. So the rows copied back must still be unique on PATIENT_NO, HSP_HISTORY_NO and CH_NO,
    ''' or the single INSERT in sql010 fails as a whole.
    ''' </summary>
    Public Shared ReadOnly sql007 As String = _
        "CREATE TABLE [dbo].[LORRIRIA_LENDITM](" _
        & "	[PATIENT_NO] [nvarchar](10) NOT NULL," _
        & "	[HSP_HISTORY_NO] [int] NOT NULL," _
        & "	[CH_NO] [int] NOT NULL," _
        & "	[RECORD_COUNT] [int] NULL," _
        & "	[RECORD_RECEIPT_DT] [datetime] NULL," _
        & "	[RECORD_RECIPIENT_CD] [nvarchar](8) NULL," _
        & "	[RECORD_KEEPLCT_CD] [nvarchar](3) NULL," _
        & "	[RECORD_ARG_STATUS_CD] [nvarchar](2) NULL," _
        & "	[RECORD_MNGSTATUS_CD] [nvarchar](2) NULL," _
        & "	[RECORD_BARCODE] [nvarchar](25) NULL," _
        & "	[SUMMARY_COUNT] [int] NULL," _
        & "	[SUMMARY_RECEIPT_DT] [datetime] NULL," _
        & "	[SUMMARY_KEEPLCT_CD] [nvarchar](3) NULL," _
        & "	[SUMMARY_MAKER_CD] [nvarchar](8) NULL," _
        & "	[SUMMARY_MNGSTATUS_CD] [nvarchar](2) NULL," _
        & "	[SUMMARY_BARCODE] [nvarchar](25) NULL," _
        & "	[OTHER1_COUNT] [int] NULL," _
        & "	[OTHER1_RECEIPT_DT] [datetime] NULL," _
        & "	[OTHER1_KEEPLCT_CD] [nvarchar](3) NULL," _
        & "	[OTHER1_MNGSTATUS_CD] [nvarchar](2) NULL," _
        & "	[OTHER1_BARCODE] [nvarchar](25) NULL," _
        & "	[OTHER2_COUNT] [int] NULL," _
        & "	[OTHER2_RECEIPT_DT] [datetime] NULL," _
        & "	[OTHER2_KEEPLCT_CD] [nvarchar](3) NULL," _
        & "	[OTHER2_MNGSTATUS_CD] [nvarchar](2) NULL," _
        & "	[OTHER2_BARCODE] [nvarchar](25) NULL," _
        & "	[OTHER3_COUNT] [int] NULL," _
        & "	[OTHER3_RECEIPT_DT] [datetime] NULL," _
        & "	[OTHER3_KEEPLCT_CD] [nvarchar](3) NULL," _
        & "	[OTHER3_MNGSTATUS_CD] [nvarchar](2) NULL," _
        & "	[OTHER3_BARCODE] [nvarchar](25) NULL," _
        & "	[SUMMARY_APPROVAL_DT] [datetime] NULL," _
        & "	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL," _
        & "	[LASTUPD_DT] [datetime] NOT NULL, " _
        & "CONSTRAINT [PK_LORRIRIA_LENDITM_IDX] PRIMARY KEY CLUSTERED(" _
        & "	[PATIENT_NO] ASC," _
        & "	[HSP_HISTORY_NO] ASC," _
        & "	[CH_NO] ASC)" _
        & "WITH (PAD_INDEX  = OFF, " _
        & "STATISTICS_NORECOMPUTE  = OFF, " _
        & "IGNORE_DUP_KEY = OFF, " _
        & "ALLOW_ROW_LOCKS  = ON, " _
        & "ALLOW_PAGE_LOCKS  = ON) " _
        & "ON [PRIMARY]) ON [PRIMARY]"

    ''' <summary>
    ''' The default here is the literal 'ZZZZ', whereas XTM_VERSION and the DPC tables take
    ''' CST_ADMIN_USER. The two agree only if that constant is 'ZZZZ'.
    ''' </summary>
    Public Shared ReadOnly sql008 As String = _
        "ALTER TABLE [dbo].[LORRIRIA_LENDITM] ADD  DEFAULT ('ZZZZ') FOR [LASTUPDUSER_CD]"

    ''' <summary>
    ''' Rows copied back by sql010 keep their own LASTUPD_DT. This default covers only later inserts
    ''' that leave the column out.
    ''' </summary>
    Public Shared ReadOnly sql009 As String = _
        "ALTER TABLE [dbo].[LORRIRIA_LENDITM] ADD  DEFAULT (getdate()) FOR [LASTUPD_DT]"

    ''' <summary>
    ''' Both column lists have 34 entries and must stay aligned position by position. The five
    ''' barcode columns get NULL because the copied table has none. Every other listed column must
    ''' exist in LORRIRIA_LENDITM_TEMP, or the statement fails. LASTUPDUSER_CD and LASTUPD_DT are copied
    ''' rather than defaulted, so the rebuild leaves each row's last-update stamps unchanged.
    ''' </summary>
    Public Shared ReadOnly sql010 As String = _
        "INSERT INTO [dbo].[LORRIRIA_LENDITM](" _
        & " [PATIENT_NO]," _
        & "[HSP_HISTORY_NO]," _
        & "[CH_NO]," _
        & " [RECORD_COUNT],[RECORD_RECEIPT_DT],[RECORD_RECIPIENT_CD],[RECORD_KEEPLCT_CD],[RECORD_ARG_STATUS_CD],[RECORD_MNGSTATUS_CD],[RECORD_BARCODE]," _
        & " [SUMMARY_COUNT],[SUMMARY_RECEIPT_DT],[SUMMARY_KEEPLCT_CD],[SUMMARY_MAKER_CD],[SUMMARY_MNGSTATUS_CD],[SUMMARY_BARCODE]," _
        & " [OTHER1_COUNT],[OTHER1_RECEIPT_DT],[OTHER1_KEEPLCT_CD],[OTHER1_MNGSTATUS_CD],[OTHER1_BARCODE]," _
        & " [OTHER2_COUNT],[OTHER2_RECEIPT_DT],[OTHER2_KEEPLCT_CD],[OTHER2_MNGSTATUS_CD],[OTHER2_BARCODE]," _
        & " [OTHER3_COUNT],[OTHER3_RECEIPT_DT],[OTHER3_KEEPLCT_CD],[OTHER3_MNGSTATUS_CD],[OTHER3_BARCODE]," _
        & " [SUMMARY_APPROVAL_DT],[LASTUPDUSER_CD],[LASTUPD_DT])" _
        & " SELECT" _
        & " [PATIENT_NO]," _
        & "[HSP_HISTORY_NO]," _
        & "[CH_NO]," _
        & " [RECORD_COUNT],[RECORD_RECEIPT_DT],[RECORD_RECIPIENT_CD],[RECORD_KEEPLCT_CD],[RECORD_ARG_STATUS_CD],[RECORD_MNGSTATUS_CD],NULL," _
        & " [SUMMARY_COUNT],[SUMMARY_RECEIPT_DT],[SUMMARY_KEEPLCT_CD],[SUMMARY_MAKER_CD],[SUMMARY_MNGSTATUS_CD],NULL," _
        & " [OTHER1_COUNT],[OTHER1_RECEIPT_DT],[OTHER1_KEEPLCT_CD],[OTHER1_MNGSTATUS_CD],NULL," _
        & " [OTHER2_COUNT],[OTHER2_RECEIPT_DT],[OTHER2_KEEPLCT_CD],[OTHER2_MNGSTATUS_CD],NULL," _
        & " [OTHER3_COUNT],[OTHER3_RECEIPT_DT],[OTHER3_KEEPLCT_CD],[OTHER3_MNGSTATUS_CD],NULL," _
        & " [SUMMARY_APPROVAL_DT],[LASTUPDUSER_CD],[LASTUPD_DT]" _
        & " FROM [dbo].[LORRIRIA_LENDITM_TEMP]"

    ''' <summary>
    ''' Run this only after sql010 has succeeded, because until then the copy is the only source of
    ''' the lending rows. The existence check lets this statement run a second time without error.
    ''' </summary>
    Public Shared ReadOnly sql011 As String = _
    " IF  EXISTS (SELECT * FROM sys.objects " _
    & "WHERE object_id = OBJECT_ID(N'[dbo].[LORRIRIA_LENDITM_TEMP]') " _
    & "AND type in (N'U')) " _
    & "DROP TABLE [dbo].[LORRIRIA_LENDITM_TEMP]"

    '================================================================================
    '  機能：貸出情報準備テーブル[LORRIRIA_LENDPREPARE]を再作成する
    '================================================================================
    Public Shared ReadOnly sql012 As String = _
    "IF  EXISTS (SELECT * FROM sys.objects " _
    & "WHERE object_id = OBJECT_ID(N'[dbo].[LORRIRIA_LENDPREPARE]') " _
    & "AND type in (N'U')) " _
    & "DROP TABLE [dbo].[LORRIRIA_LENDPREPARE]"

    ''' <summary>
    ''' No copy step comes before the drop in sql012, so every existing row in this table is
    ''' discarded and the table starts empty. The key adds LENDITEM_CD and LENDSERIAL_NO. This lets
    ''' one PATIENT_NO, HSP_HISTORY_NO and CH_NO hold several rows for the same LENDITEM_CD, told
    ''' apart by LENDSERIAL_NO.
    ''' </summary>
    Public Shared ReadOnly sql013 As String = _
    "CREATE TABLE [dbo].[LORRIRIA_LENDPREPARE](" _
    & "	[PATIENT_NO] [nvarchar](10) NOT NULL," _
    & "	[HSP_HISTORY_NO] [int] NOT NULL," _
    & "	[CH_NO] [int] NOT NULL," _
    & "	[LENDITEM_CD] [nvarchar](1) NOT NULL," _
    & "	[LENDSERIAL_NO] [int] NOT NULL," _
    & "	[SLIP_CD] [nvarchar](10) NULL," _
    & "	[LENDAIM_CD] [nvarchar](2) NULL," _
    & "	[LCT_CD] [nvarchar](3) NULL," _
    & "	[ISSUE_DT] [datetime] NULL," _
    & "	[EXPECTBACK_DT] [datetime] NULL," _
    & "	[URGEDBACK_DT] [datetime] NULL," _
    & "	[BACK_DT] [datetime] NULL," _
    & "	[BORROWER_DIV] [nvarchar](3) NULL," _
    & "	[BORROWER_CD] [nvarchar](8) NULL," _
    & "	[BORROWER_NM] [nvarchar](30) NULL," _
    & "	[TAKER_DIV] [nvarchar](3) NULL," _
    & "	[TAKER_CD] [nvarchar](8) NULL," _
    & "	[TAKER_NM] [nvarchar](30) NULL," _
    & "	[LENDCLERK_CD] [nvarchar](8) NULL," _
    & "	[BACKCLERK_CD] [nvarchar](8) NULL," _
    & "	[REMARKS] [nvarchar](100) NULL," _
    & "	[IN_OUT_HSP_DIV] [nvarchar](2) NULL," _
    & "	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL," _
    & "	[LASTUPD_DT] [datetime] NOT NULL, " _
    & "CONSTRAINT [PK_LORRIRIA_LENDPREPARE_IDX] PRIMARY KEY CLUSTERED(" _
    & "	[PATIENT_NO] ASC," _
    & "	[HSP_HISTORY_NO] ASC," _
    & "	[CH_NO] ASC," _
    & "	[LENDITEM_CD] ASC," _
    & "	[LENDSERIAL_NO] ASC)" _
    & "WITH (PAD_INDEX  = OFF, " _
    & "STATISTICS_NORECOMPUTE  = OFF, " _
    & "IGNORE_DUP_KEY = OFF, " _
    & "ALLOW_ROW_LOCKS  = ON, " _
    & "ALLOW_PAGE_LOCKS  = ON) " _
    & "ON [PRIMARY]) ON [PRIMARY]"

    ''' <summary>
    ''' The default is the literal 'ZZZZ', as for LORRIRIA_LENDITM, not CST_ADMIN_USER.
    ''' </summary>
    Public Shared ReadOnly sql014 As String = _
    "ALTER TABLE [dbo].[LORRIRIA_LENDPREPARE] " _
    & "ADD  DEFAULT ('ZZZZ') FOR [LASTUPDUSER_CD]"

    ''' <summary>
    ''' Run this once per create, right after sql013. SQL Server rejects a second DEFAULT on a
    ''' column that already has one, so a rerun needs the drop in sql012 first. sql012 leaves the
    ''' table empty, so every row inserted later without LASTUPD_DT gets the server time of its own
    ''' insert.
    ''' </summary>
    Public Shared ReadOnly sql015 As String = _
    "ALTER TABLE [dbo].[LORRIRIA_LENDPREPARE] " _
    & "ADD  DEFAULT (getdate()) FOR [LASTUPD_DT]"

    '================================================================================
    '  機能：[MTM_ASST2_ITM]における項目が[なし]の場合は詳細アイテムの値はNULL設定
    '================================================================================
    Public Shared ReadOnly sql016 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT1' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET TEXT1=NULL"

    ''' <summary>
    ''' From sql016 on, each statement clears one LORRIRIA_ASST2 column in every row, because the UPDATE
    ''' has no WHERE clause. It does so only when the MTM_ASST2_ITM entry for that field has an
    ''' ITEM_NM that is NULL or ''; ISNULL makes both count as unnamed. If no entry names the field,
    ''' or its ITEM_NM has text, the column is left untouched. SPT_FIELD_NM must equal the column
    ''' name exactly, so 'TEXT2' here pairs with column TEXT2.
    ''' </summary>
    Public Shared ReadOnly sql017 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT2' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET TEXT2=NULL"

    ''' <summary>
    ''' MTM_ASST2_ITM is read at the moment this statement runs. CST_ADMIN_USER, by contrast, was
    ''' fixed into other statements when the class loaded. So an edit to the TEXT3 entry made just
    ''' before the upgrade still decides whether TEXT3 is cleared.
    ''' </summary>
    Public Shared ReadOnly sql018 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT3' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET TEXT3=NULL"

    ''' <summary>
    ''' Example: LORRIRIA_ASST2 holds 500 rows and the TEXT4 entry has ITEM_NM NULL. All 500 TEXT4
    ''' values become NULL, and the statement reports 500 rows affected, including rows whose TEXT4
    ''' was already NULL.
    ''' </summary>
    Public Shared ReadOnly sql019 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT4' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET TEXT4=NULL"

    ''' <summary>
    ''' EXISTS needs only one matching entry. If two MTM_ASST2_ITM rows carry SPT_FIELD_NM 'TEXT5',
    ''' one with a label and one blank, the blank one alone is enough to clear TEXT5.
    ''' </summary>
    Public Shared ReadOnly sql020 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT5' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET TEXT5=NULL"

    ''' <summary>
    ''' SQL Server ignores trailing spaces when it compares strings with =. So an ITEM_NM made only
    ''' of spaces equals '' here, and a name that merely looks blank also clears TEXT6.
    ''' </summary>
    Public Shared ReadOnly sql021 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT6' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET TEXT6=NULL"

    ''' <summary>
    ''' EXISTS only asks whether a row matches and never uses the selected values. ITEM_CD could be
    ''' any column without changing which branch is taken.
    ''' </summary>
    Public Shared ReadOnly sql022 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT7' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET TEXT7=NULL"

    ''' <summary>
    ''' If LORRIRIA_ASST2 is empty, the UPDATE affects zero rows and raises no error. If
    ''' MTM_ASST2_ITM has no TEXT8 entry at all, the UPDATE is skipped entirely.
    ''' </summary>
    Public Shared ReadOnly sql023 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT8' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET TEXT8=NULL"

    ''' <summary>
    ''' The UPDATE assigns TEXT9 alone. No other column in LORRIRIA_ASST2, including any stamp
    ''' column, is changed by this statement.
    ''' </summary>
    Public Shared ReadOnly sql024 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT9' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET TEXT9=NULL"

    ''' <summary>
    ''' The match uses =, not LIKE. So 'TEXT1' in sql016 never matches this entry, and this test
    ''' never matches the TEXT1 entry, even though one name is a prefix of the other.
    ''' </summary>
    Public Shared ReadOnly sql025 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT10' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET TEXT10=NULL"

    ''' <summary>
    ''' A second run leaves the data as it is, because TEXT11 is already NULL. The UPDATE still
    ''' rewrites every row, though.
    ''' </summary>
    Public Shared ReadOnly sql026 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT11' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET TEXT11=NULL"

    ''' <summary>
    ''' This ends the first text block. No copy of LORRIRIA_ASST2 is taken before any of these
    ''' clears, so nothing built in this class can restore the old values.
    ''' </summary>
    Public Shared ReadOnly sql027 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT12' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET TEXT12=NULL"

    ''' <summary>
    ''' Numeric fields 1 to 12 follow the same rule. Clearing sets them to NULL, not 0.
    ''' </summary>
    Public Shared ReadOnly sql028 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER1' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET NUMBER1=NULL"

    ''' <summary>
    ''' Clearing to NULL changes aggregates. If two rows hold NUMBER2 values 5 and 7, SUM(NUMBER2)
    ''' goes from 12 to NULL afterwards, and COUNT(NUMBER2) goes from 2 to 0.
    ''' </summary>
    Public Shared ReadOnly sql029 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER2' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET NUMBER2=NULL"

    ''' <summary>
    ''' Only ITEM_NM in the item master is tested; the numeric column itself is never read. Every
    ''' row is cleared whatever it holds, including 0 or negative values.
    ''' </summary>
    Public Shared ReadOnly sql030 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER3' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET NUMBER3=NULL"

    ''' <summary>
    ''' Each clearing statement assigns a different column. Their order among themselves therefore
    ''' does not change the end state of LORRIRIA_ASST2.
    ''' </summary>
    Public Shared ReadOnly sql031 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER4' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET NUMBER4=NULL"

    ''' <summary>
    ''' To keep NUMBER5's data through this step, give its MTM_ASST2_ITM entry a non-blank ITEM_NM
    ''' before the upgrade, because that name is the only thing tested.
    ''' </summary>
    Public Shared ReadOnly sql032 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER5' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET NUMBER5=NULL"

    ''' <summary>
    ''' A comparison with NULL is never true. After clearing, both NUMBER6 = 0 and NUMBER6 &lt;&gt;
    ''' 0 match no rows, and only NUMBER6 IS NULL finds them.
    ''' </summary>
    Public Shared ReadOnly sql033 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER6' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET NUMBER6=NULL"

    ''' <summary>
    ''' Without BEGIN and END, the IF governs just the single UPDATE that follows it. Anything
    ''' appended to this string after the UPDATE would run unconditionally.
    ''' </summary>
    Public Shared ReadOnly sql034 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER7' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET NUMBER7=NULL"

    ''' <summary>
    ''' Example: the NUMBER8 entry has ITEM_NM NULL and the NUMBER9 entry has a label. This
    ''' statement clears NUMBER8, and sql036 then changes nothing.
    ''' </summary>
    Public Shared ReadOnly sql035 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER8' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET NUMBER8=NULL"

    ''' <summary>
    ''' AVG skips NULLs. Over values 2, 4 and NULL, AVG(NUMBER9) is 3. Once every row is cleared,
    ''' AVG(NUMBER9) returns NULL.
    ''' </summary>
    Public Shared ReadOnly sql036 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER9' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET NUMBER9=NULL"

    ''' <summary>
    ''' 'NUMBER10' and 'NUMBER1' differ under equality. So sql028 never clears NUMBER10, and this
    ''' statement never clears NUMBER1.
    ''' </summary>
    Public Shared ReadOnly sql037 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER10' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET NUMBER10=NULL"

    ''' <summary>
    ''' The ITEM_CD of the matching entry is never compared with anything in LORRIRIA_ASST2. All
    ''' rows are treated alike, with no per-row link to the item master.
    ''' </summary>
    Public Shared ReadOnly sql038 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER11' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET NUMBER11=NULL"

    ''' <summary>
    ''' This closes the first numeric block of twelve. The next statements switch to the date
    ''' columns, which have no second block later.
    ''' </summary>
    Public Shared ReadOnly sql039 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER12' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET NUMBER12=NULL"

    ''' <summary>
    ''' Date fields run from DATE1 to DATE12 only; no DATE13 or higher is cleared anywhere in this
    ''' class.
    ''' </summary>
    Public Shared ReadOnly sql040 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='DATE1' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET DATE1=NULL"

    ''' <summary>
    ''' A cleared date reads back as NULL, not as a minimum datetime. In SQL Server an ascending
    ''' ORDER BY DATE2 lists every cleared row first.
    ''' </summary>
    Public Shared ReadOnly sql041 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='DATE2' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET DATE2=NULL"

    ''' <summary>
    ''' A range filter such as DATE3 &gt;= some date excludes cleared rows, because a comparison
    ''' with NULL does not evaluate to true.
    ''' </summary>
    Public Shared ReadOnly sql042 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='DATE3' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET DATE3=NULL"

    ''' <summary>
    ''' Example: the DATE4 entry has ITEM_NM ''. ISNULL leaves '' unchanged, the test is true, and
    ''' DATE4 becomes NULL in every row.
    ''' </summary>
    Public Shared ReadOnly sql043 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='DATE4' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET DATE4=NULL"

    ''' <summary>
    ''' If MTM_ASST2_ITM holds no row with SPT_FIELD_NM 'DATE5', EXISTS is false and every DATE5
    ''' value survives, whatever it contains.
    ''' </summary>
    Public Shared ReadOnly sql044 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='DATE5' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET DATE5=NULL"

    ''' <summary>
    ''' DATEDIFF with a NULL DATE6 argument returns NULL. After clearing, date arithmetic on this
    ''' column yields NULL for every row.
    ''' </summary>
    Public Shared ReadOnly sql045 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='DATE6' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET DATE6=NULL"

    ''' <summary>
    ''' Rerunning the batch repeats this test against the item master as it stands at that time. A
    ''' DATE7 entry named on the first run and emptied later is cleared on the second.
    ''' </summary>
    Public Shared ReadOnly sql046 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='DATE7' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET DATE7=NULL"

    ''' <summary>
    ''' MIN(DATE8) and MAX(DATE8) ignore NULLs. Once every row is cleared, both return NULL rather
    ''' than an error.
    ''' </summary>
    Public Shared ReadOnly sql047 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='DATE8' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET DATE8=NULL"

    ''' <summary>
    ''' Clearing DATE9 makes no entry in another table. After the statement, the only sign of the
    ''' change is the NULL values themselves.
    ''' </summary>
    Public Shared ReadOnly sql048 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='DATE9' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET DATE9=NULL"

    ''' <summary>
    ''' Only the literal 'DATE10' matches. 'DATE1' in sql040 is a different value under equality, so
    ''' the two statements never clear each other's column.
    ''' </summary>
    Public Shared ReadOnly sql049 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='DATE10' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET DATE10=NULL"

    ''' <summary>
    ''' This holds whatever data type DATE11 has, because the column is only assigned NULL and never
    ''' read.
    ''' </summary>
    Public Shared ReadOnly sql050 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='DATE11' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET DATE11=NULL"

    ''' <summary>
    ''' This closes the date block at DATE12, as noted at sql040. The statements that follow clear
    ''' the first twelve combo columns.
    ''' </summary>
    Public Shared ReadOnly sql051 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='DATE12' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET DATE12=NULL"

    ''' <summary>
    ''' Combo fields 1 to 12 are cleared here and 13 to 36 further down. That makes 36 combo columns
    ''' in total, against 30 text and 30 numeric ones.
    ''' </summary>
    Public Shared ReadOnly sql052 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO1' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO1=NULL"

    ''' <summary>
    ''' A cleared combo value is NULL, not an empty string. ISNULL(COMBO2,'') returns '', but COMBO2
    ''' = '' is not true for these rows.
    ''' </summary>
    Public Shared ReadOnly sql053 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO2' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO2=NULL"

    ''' <summary>
    ''' An inner join from COMBO3 to any lookup code finds no partner for cleared rows, because NULL
    ''' never equals a value. Only an outer join keeps those rows.
    ''' </summary>
    Public Shared ReadOnly sql054 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO3' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO3=NULL"

    ''' <summary>
    ''' GROUP BY COMBO4 puts every cleared row into one NULL group. With 300 rows cleared, that
    ''' group's COUNT(*) is 300.
    ''' </summary>
    Public Shared ReadOnly sql055 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO4' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO4=NULL"

    ''' <summary>
    ''' COUNT(DISTINCT COMBO5) leaves NULL out. After a full clear it returns 0, even though every
    ''' row still exists.
    ''' </summary>
    Public Shared ReadOnly sql056 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO5' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO5=NULL"

    ''' <summary>
    ''' Under the default CONCAT_NULL_YIELDS_NULL setting, joining a cleared COMBO6 to other text
    ''' with + gives NULL for the whole expression.
    ''' </summary>
    Public Shared ReadOnly sql057 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO6' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO6=NULL"

    ''' <summary>
    ''' Example: MTM_ASST2_ITM has COMBO7 with ITEM_NM NULL and COMBO8 with a label. Here COMBO7 is
    ''' cleared, and sql059 leaves COMBO8 alone.
    ''' </summary>
    Public Shared ReadOnly sql058 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO7' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO7=NULL"

    ''' <summary>
    ''' Labelling the COMBO8 entry with any non-blank text before the upgrade keeps COMBO8 intact,
    ''' because the label is the only thing tested.
    ''' </summary>
    Public Shared ReadOnly sql059 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO8' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO8=NULL"

    ''' <summary>
    ''' The check and the UPDATE are separate steps with no transaction. A change to the item master
    ''' between them is not seen by the UPDATE.
    ''' </summary>
    Public Shared ReadOnly sql060 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO9' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO9=NULL"

    ''' <summary>
    ''' 'COMBO10' and 'COMBO1' do not match each other under equality. Neither statement clears the
    ''' other's column.
    ''' </summary>
    Public Shared ReadOnly sql061 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO10' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO10=NULL"

    ''' <summary>
    ''' If LORRIRIA_ASST2 has no rows, the UPDATE reports zero rows affected and the run carries on
    ''' to the next statement.
    ''' </summary>
    Public Shared ReadOnly sql062 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO11' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO11=NULL"

    ''' <summary>
    ''' This closes the first combo block at COMBO12. The combo numbering resumes at COMBO13 in
    ''' sql100, after the second text and numeric blocks.
    ''' </summary>
    Public Shared ReadOnly sql063 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO12' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO12=NULL"

    ''' <summary>
    ''' Text fields resume at TEXT13 and run to TEXT30.
    ''' </summary>
    Public Shared ReadOnly sql064 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT13' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET TEXT13=NULL"

    ''' <summary>
    ''' TEXT13 to TEXT30 follow the same test as TEXT1 to TEXT12. Rows where TEXT14 is already NULL
    ''' are rewritten with NULL again, with no change.
    ''' </summary>
    Public Shared ReadOnly sql065 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT14' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET TEXT14=NULL"

    ''' <summary>
    ''' Only one column is assigned. Even after every text column is cleared, the key and other
    ''' columns of each row keep their values.
    ''' </summary>
    Public Shared ReadOnly sql066 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT15' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET TEXT15=NULL"

    ''' <summary>
    ''' Example: 1,000 rows and a blank TEXT16 entry. The UPDATE writes 1,000 rows, and TEXT16 IS
    ''' NULL then holds for all of them.
    ''' </summary>
    Public Shared ReadOnly sql067 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT16' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET TEXT16=NULL"

    ''' <summary>
    ''' An ITEM_NM of a single space compares equal to '' because SQL Server ignores trailing
    ''' spaces. So TEXT17 is cleared in that case too.
    ''' </summary>
    Public Shared ReadOnly sql068 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT17' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET TEXT17=NULL"

    ''' <summary>
    ''' The IF tests the item master and nothing in LORRIRIA_ASST2. Row contents never decide
    ''' whether a row is cleared; all rows are cleared or none.
    ''' </summary>
    Public Shared ReadOnly sql069 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT18' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET TEXT18=NULL"

    ''' <summary>
    ''' The statements from sql016 on do not depend on sql005 to sql015. These clears act on
    ''' LORRIRIA_ASST2, which no statement here drops or copies.
    ''' </summary>
    Public Shared ReadOnly sql070 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT19' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET TEXT19=NULL"

    ''' <summary>
    ''' 'TEXT2' and 'TEXT20' are distinct under =. sql017 never clears TEXT20, and this statement
    ''' never clears TEXT2.
    ''' </summary>
    Public Shared ReadOnly sql071 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT20' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET TEXT20=NULL"

    ''' <summary>
    ''' A second run finds TEXT21 already NULL and rewrites it with NULL again. The rerun has no
    ''' further effect on the data.
    ''' </summary>
    Public Shared ReadOnly sql072 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT21' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET TEXT21=NULL"

    ''' <summary>
    ''' LEN on a cleared TEXT22 returns NULL, not 0. Code that measures text length must allow for
    ''' that.
    ''' </summary>
    Public Shared ReadOnly sql073 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT22' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET TEXT22=NULL"

    ''' <summary>
    ''' Several entries for 'TEXT23' behave like one. A single blank entry among them triggers the
    ''' clear.
    ''' </summary>
    Public Shared ReadOnly sql074 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT23' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET TEXT23=NULL"

    ''' <summary>
    ''' If the TEXT24 entry is removed from MTM_ASST2_ITM altogether, EXISTS is false and the column
    ''' keeps its data.
    ''' </summary>
    Public Shared ReadOnly sql075 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT24' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET TEXT24=NULL"

    ''' <summary>
    ''' No copy precedes this UPDATE. Once TEXT25 is cleared, its earlier values exist nowhere in
    ''' the tables this class builds.
    ''' </summary>
    Public Shared ReadOnly sql076 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT25' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET TEXT25=NULL"

    ''' <summary>
    ''' Example: TEXT26 entry ITEM_NM NULL; ISNULL turns it into '', the equality holds, and every
    ''' TEXT26 becomes NULL.
    ''' </summary>
    Public Shared ReadOnly sql077 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT26' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET TEXT26=NULL"

    ''' <summary>
    ''' The position of this statement within sql016 to sql123 does not affect the result, because
    ''' no other statement writes TEXT27.
    ''' </summary>
    Public Shared ReadOnly sql078 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT27' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET TEXT27=NULL"

    ''' <summary>
    ''' A failure here leaves every earlier clear in place and every later clear not yet done.
    ''' </summary>
    Public Shared ReadOnly sql079 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT28' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET TEXT28=NULL"

    ''' <summary>
    ''' TEXT29 is cleared under the same rule as the other text fields. ISNULL(TEXT29,'') reads ''
    ''' afterwards, but TEXT29 = '' finds no row.
    ''' </summary>
    Public Shared ReadOnly sql080 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT29' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET TEXT29=NULL"

    ''' <summary>
    ''' This closes the text block at TEXT30. No statement here clears TEXT31 or higher.
    ''' </summary>
    Public Shared ReadOnly sql081 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT30' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET TEXT30=NULL"

    ''' <summary>
    ''' Numeric fields resume at NUMBER13 and run to NUMBER30.
    ''' </summary>
    Public Shared ReadOnly sql082 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER13' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET NUMBER13=NULL"

    ''' <summary>
    ''' NUMBER13 onward follow the NULL rule of the first numeric block. With values 1, 2 and 3, SUM
    ''' drops from 6 to NULL once the column is cleared.
    ''' </summary>
    Public Shared ReadOnly sql083 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER14' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET NUMBER14=NULL"

    ''' <summary>
    ''' The test reads only ITEM_NM. Rows whose NUMBER15 is 0, negative or already NULL are all set
    ''' to NULL alike.
    ''' </summary>
    Public Shared ReadOnly sql084 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER15' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET NUMBER15=NULL"

    ''' <summary>
    ''' Example: two entries share SPT_FIELD_NM 'NUMBER16', one labelled and one with ITEM_NM ''.
    ''' EXISTS is true, so NUMBER16 is cleared in every row.
    ''' </summary>
    Public Shared ReadOnly sql085 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER16' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET NUMBER16=NULL"

    ''' <summary>
    ''' A filter such as NUMBER17 &gt; 0 returns no cleared rows, because the comparison with NULL
    ''' is not true.
    ''' </summary>
    Public Shared ReadOnly sql086 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER17' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET NUMBER17=NULL"

    ''' <summary>
    ''' If the NUMBER18 entry is blank when this runs, the column is cleared, even if it is labelled
    ''' in the item master later.
    ''' </summary>
    Public Shared ReadOnly sql087 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER18' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET NUMBER18=NULL"

    ''' <summary>
    ''' 'NUMBER19' and 'NUMBER1' differ under equality. Only this statement can clear NUMBER19.
    ''' </summary>
    Public Shared ReadOnly sql088 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER19' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET NUMBER19=NULL"

    ''' <summary>
    ''' COUNT(*) over LORRIRIA_ASST2 does not change after clearing, but COUNT(NUMBER20) drops to 0.
    ''' </summary>
    Public Shared ReadOnly sql089 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER20' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET NUMBER20=NULL"

    ''' <summary>
    ''' A NUMBER21 entry whose ITEM_NM is only spaces counts as blank, because trailing spaces are
    ''' ignored in the comparison.
    ''' </summary>
    Public Shared ReadOnly sql090 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER21' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET NUMBER21=NULL"

    ''' <summary>
    ''' Rerunning this leaves NUMBER22 NULL. The statement never restores or recalculates values.
    ''' </summary>
    Public Shared ReadOnly sql091 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER22' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET NUMBER22=NULL"

    ''' <summary>
    ''' The SELECT in the EXISTS test returns ITEM_CD, but only whether some row matches the WHERE
    ''' clause decides the branch.
    ''' </summary>
    Public Shared ReadOnly sql092 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER23' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET NUMBER23=NULL"

    ''' <summary>
    ''' With no LORRIRIA_ASST2 rows, nothing is written and no error is raised.
    ''' </summary>
    Public Shared ReadOnly sql093 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER24' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET NUMBER24=NULL"

    ''' <summary>
    ''' NUMBER25 is independent of the other clears. Leaving this statement out would change only
    ''' NUMBER25.
    ''' </summary>
    Public Shared ReadOnly sql094 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER25' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET NUMBER25=NULL"

    ''' <summary>
    ''' Example: AVG(NUMBER26) over 10, 20 and NULL is 15. After a full clear it is NULL.
    ''' </summary>
    Public Shared ReadOnly sql095 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER26' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET NUMBER26=NULL"

    ''' <summary>
    ''' Each clear runs as its own statement. If an earlier one fails, whether this one runs depends
    ''' on the caller.
    ''' </summary>
    Public Shared ReadOnly sql096 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER27' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET NUMBER27=NULL"

    ''' <summary>
    ''' 'NUMBER28' and 'NUMBER2' differ under =. sql029 does not reach this column.
    ''' </summary>
    Public Shared ReadOnly sql097 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER28' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET NUMBER28=NULL"

    ''' <summary>
    ''' The key columns of LORRIRIA_ASST2 are never assigned by these clears, so no key conflict can
    ''' arise.
    ''' </summary>
    Public Shared ReadOnly sql098 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER29' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET NUMBER29=NULL"

    ''' <summary>
    ''' This closes the numeric block at NUMBER30. No statement here clears NUMBER31 or higher.
    ''' </summary>
    Public Shared ReadOnly sql099 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER30' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET NUMBER30=NULL"

    ''' <summary>
    ''' Combo fields 13 to 36. This closes the 108 clearing statements, sql016 to sql123.
    ''' </summary>
    Public Shared ReadOnly sql100 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO13' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO13=NULL"

    ''' <summary>
    ''' COMBO14 follows the NULL rule of sql052 to sql063. An inner join on COMBO14 to a code list
    ''' drops every cleared row.
    ''' </summary>
    Public Shared ReadOnly sql101 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO14' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO14=NULL"

    ''' <summary>
    ''' GROUP BY COMBO15 collects all cleared rows into one NULL group.
    ''' </summary>
    Public Shared ReadOnly sql102 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO15' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO15=NULL"

    ''' <summary>
    ''' Example: the COMBO16 entry has ITEM_NM ''. The test is true, and COMBO16 becomes NULL in
    ''' every row of LORRIRIA_ASST2.
    ''' </summary>
    Public Shared ReadOnly sql103 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO16' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO16=NULL"

    ''' <summary>
    ''' COUNT(DISTINCT COMBO17) ignores NULL, so it returns 0 after the clear.
    ''' </summary>
    Public Shared ReadOnly sql104 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO17' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO17=NULL"

    ''' <summary>
    ''' 'COMBO18' and 'COMBO1' differ under equality, as do the other COMBO1x names, so each is
    ''' cleared only by its own statement.
    ''' </summary>
    Public Shared ReadOnly sql105 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO18' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO18=NULL"

    ''' <summary>
    ''' A labelled COMBO19 entry keeps the column's values. The test never looks at the values
    ''' themselves.
    ''' </summary>
    Public Shared ReadOnly sql106 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO19' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO19=NULL"

    ''' <summary>
    ''' Example: COMBO20 is blank in the item master and COMBO21 is labelled. This clears COMBO20,
    ''' and sql108 leaves COMBO21.
    ''' </summary>
    Public Shared ReadOnly sql107 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO20' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO20=NULL"

    ''' <summary>
    ''' Any single blank entry for COMBO21 suffices, even alongside labelled entries with the same
    ''' SPT_FIELD_NM.
    ''' </summary>
    Public Shared ReadOnly sql108 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO21' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO21=NULL"

    ''' <summary>
    ''' Trailing-space-only names count as blank, so an ITEM_NM of '  ' clears COMBO22.
    ''' </summary>
    Public Shared ReadOnly sql109 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO22' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO22=NULL"

    ''' <summary>
    ''' With + concatenation, a cleared COMBO23 makes the whole result NULL under the default
    ''' CONCAT_NULL_YIELDS_NULL setting.
    ''' </summary>
    Public Shared ReadOnly sql110 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO23' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO23=NULL"

    ''' <summary>
    ''' A rerun after the first clear changes nothing in COMBO24, because it is already NULL.
    ''' </summary>
    Public Shared ReadOnly sql111 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO24' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO24=NULL"

    ''' <summary>
    ''' No other statement writes COMBO25, so moving this one within sql100 to sql123 keeps the same
    ''' result.
    ''' </summary>
    Public Shared ReadOnly sql112 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO25' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO25=NULL"

    ''' <summary>
    ''' If MTM_ASST2_ITM has no COMBO26 entry, EXISTS is false and COMBO26 keeps its values.
    ''' </summary>
    Public Shared ReadOnly sql113 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO26' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO26=NULL"

    ''' <summary>
    ''' The UPDATE writes every row, so on a large LORRIRIA_ASST2 each clear costs a full pass over
    ''' the table.
    ''' </summary>
    Public Shared ReadOnly sql114 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO27' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO27=NULL"

    ''' <summary>
    ''' The item master is read only for the IF. No value from it is copied into LORRIRIA_ASST2.
    ''' </summary>
    Public Shared ReadOnly sql115 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO28' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO28=NULL"

    ''' <summary>
    ''' Example: 50 rows hold COMBO29 values, and the entry's ITEM_NM is NULL. All 50 end up NULL.
    ''' </summary>
    Public Shared ReadOnly sql116 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO29' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO29=NULL"

    ''' <summary>
    ''' 'COMBO30' and 'COMBO3' differ under =, so sql054 does not touch this column.
    ''' </summary>
    Public Shared ReadOnly sql117 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO30' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO30=NULL"

    ''' <summary>
    ''' ISNULL(COMBO31,'') yields '' after the clear, while COMBO31 IS NULL is what finds those rows
    ''' in a filter.
    ''' </summary>
    Public Shared ReadOnly sql118 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO31' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO31=NULL"

    ''' <summary>
    ''' The key columns are not assigned, so no clear can break the uniqueness of LORRIRIA_ASST2
    ''' rows.
    ''' </summary>
    Public Shared ReadOnly sql119 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO32' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO32=NULL"

    ''' <summary>
    ''' As with the earlier combo clears, a blank COMBO33 entry clears the column in all rows, and a
    ''' labelled one leaves it.
    ''' </summary>
    Public Shared ReadOnly sql120 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO33' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO33=NULL"

    ''' <summary>
    ''' A failure on this statement leaves COMBO34 and the later combo columns as they were, while
    ''' every earlier clear stays done.
    ''' </summary>
    Public Shared ReadOnly sql121 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO34' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO34=NULL"

    ''' <summary>
    ''' Only one column, COMBO35, is assigned. The other 35 combo columns are untouched by this
    ''' statement.
    ''' </summary>
    Public Shared ReadOnly sql122 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO35' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO35=NULL"

    ''' <summary>
    ''' Last of the clears, at COMBO36. No statement here clears COMBO37 or higher, and the next
    ''' statement drops MTW_LEND_LIST.
    ''' </summary>
    Public Shared ReadOnly sql123 As String = _
        "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO36' AND ISNULL(ITEM_NM,'')='') " _
    & "UPDATE LORRIRIA_ASST2 SET COMBO36=NULL"

    '================================================================================
    '  機能：[MTW_LEND_LIST]を再作成する
    '================================================================================
    Public Shared ReadOnly sql124 As String = _
    " IF  EXISTS (SELECT * FROM sys.objects " _
    & "WHERE object_id = OBJECT_ID(N'[dbo].[MTW_LEND_LIST]') " _
    & "AND type in (N'U')) " _
    & "DROP TABLE [dbo].[MTW_LEND_LIST]"

    ''' <summary>
    ''' sql124 drops this work table without copying it first, so its rows are discarded. The key
    ''' starts with HOST_NM and PRT_ID, so rows under different values of those two never collide,
    ''' even for the same patient and item. LCT_CD is nvarchar(255) here, wider than the 3
    ''' characters of LORRIRIA_LENDPREPARE.LCT_CD, so codes taken from there always fit.
    ''' </summary>
    Public Shared ReadOnly sql125 As String = _
    "CREATE TABLE [dbo].[MTW_LEND_LIST](" _
    & " [HOST_NM] [nvarchar](64) NOT NULL," _
    & " [PRT_ID] [nvarchar](10) NOT NULL," _
    & " [SORT_ORDER] [int] NULL," _
    & " [PATIENT_NO] [nvarchar](10) NOT NULL," _
    & " [HSP_HISTORY_NO] [int] NOT NULL," _
    & " [CH_NO] [int] NOT NULL," _
    & " [LENDITEM_CD] [nvarchar](1) NOT NULL," _
    & " [LENDITEM_NM] [nvarchar](20) NULL," _
    & " [BYOREKI_NO] [nvarchar](10) NULL," _
    & " [PATIENT_NM] [nvarchar](255) NULL," _
    & " [PATIENT_KNM] [nvarchar](255) NULL," _
    & " [GENDER_CD] [nvarchar](1) NULL," _
    & " [GENDER_NM] [nvarchar](2) NULL," _
    & " [DEPT_CD] [nvarchar](2) NULL," _
    & " [DEPT_NM] [nvarchar](16) NULL," _
    & " [DEPT_RNM] [nvarchar](6) NULL," _
    & " [WARD_CD] [nvarchar](3) NULL," _
    & " [WARD_NM] [nvarchar](16) NULL," _
    & " [WARD_RNM] [nvarchar](6) NULL," _
    & " [HSP_DT] [datetime] NULL," _
    & " [OUT_HSP_DT] [datetime] NULL," _
    & " [HSP_CNL_CD] [nvarchar](2) NULL," _
    & " [HSP_CNL_NM] [nvarchar](20) NULL," _
    & " [HSP_CNL_RNM] [nvarchar](6) NULL," _
    & " [OUT_HSP_CNL_CD] [nvarchar](2) NULL," _
    & " [OUT_HSP_CNL_NM] [nvarchar](20) NULL," _
    & " [OUT_HSP_CNL_RNM] [nvarchar](6) NULL," _
    & " [OUT_HSP_OUTCOME_CD] [nvarchar](2) NULL," _
    & " [OUT_HSP_OUTCOME_NM] [nvarchar](20) NULL," _
    & " [OUT_HSP_OUTCOME_RNM] [nvarchar](6) NULL," _
    & " [HSP_DAYS] [int] NULL," _
    & " [DOCTOR_CD] [nvarchar](8) NULL," _
    & " [DOCTOR_NM] [nvarchar](30) NULL," _
    & " [ERR_FLG] [int] NULL," _
    & " [DSPORDER] [int] NULL," _
    & " [MNGSTATUS_CD] [nvarchar](2) NULL," _
    & " [MNGSTATUS_NM] [nvarchar](20) NULL," _
    & " [MNGSTATUS1_RNM] [nvarchar](6) NULL," _
    & " [KEEPLCT_CD] [nvarchar](3) NULL," _
    & " [KEEPLCT_NM] [nvarchar](20) NULL," _
    & " [KEEPLCT_RNM] [nvarchar](6) NULL," _
    & " [CNT] [int] NULL," _
    & " [ISSUE_DT] [datetime] NULL," _
    & " [EXPECTBACK_DT] [datetime] NULL," _
    & " [LENDITEM_RNM] [nvarchar](6) NULL," _
    & " [SELECTED] [int] NULL," _
    & " [BORROWER_DIV] [nvarchar](3) NULL," _
    & " [BORROWER_CD] [nvarchar](8) NULL," _
    & " [BORROWER_NM] [nvarchar](30) NULL," _
    & " [LENDAIM_CD] [nvarchar](2) NULL," _
    & " [LENDAIM_NM] [nvarchar](20) NULL," _
    & " [LENDAIM_RNM] [nvarchar](6) NULL," _
    & " [LCT_CD] [nvarchar](255) NULL," _
    & " [LCT_NM] [nvarchar](20) NULL," _
    & " [LCT_RNM] [nvarchar](6) NULL," _
    & " [REMARKS] [nvarchar](100) NULL," _
    & " [TAKER_DIV] [nvarchar](3) NULL," _
    & " [TAKER_CD] [nvarchar](8) NULL," _
    & " [TAKER_NM] [nvarchar](30) NULL," _
    & " [LENDCLERK_CD] [nvarchar](8) NULL," _
    & " [LENDCLERK_NM] [nvarchar](30) NULL," _
    & " [BORROWERDIV_NM] [nvarchar](20) NULL," _
    & " [TAKER_DIV_NM] [nvarchar](20) NULL," _
    & " [SLIP_CD] [nvarchar](10) NULL," _
    & " [LENDAIM_DSPORDER] [int] NULL," _
    & " [BORROWERDIV_DSPORDER] [int] NULL," _
    & " [BORROWER_DSPORDER] [int] NULL," _
    & " [LCT_DSPORDER] [int] NULL," _
    & " [LENDCLERK_DSPORDER] [int] NULL," _
    & " [DEPT_DSPORDER] [int] NULL," _
    & " [WARD_DSPORDER] [int] NULL," _
    & " [DOCTOR_DSPORDER] [int] NULL," _
    & " [HSP_CNL_DSPORDER] [int] NULL," _
    & " [OUT_HSP_CNL_DSPORDER] [int] NULL," _
    & " [OUT_HSP_OUTCOME_DSPORDER] [int] NULL," _
    & " [MNGSTATUS_DSPORDER] [int] NULL," _
    & " [KEEPLCT_DSPORDER] [int] NULL," _
    & " [NOTLENDBARIANCE] [nvarchar](6) NULL," _
    & " [LASTUPDUSER_CD] [nvarchar](8) NOT NULL," _
    & " [LASTUPD_DT] [datetime] NOT NULL, " _
 & " CONSTRAINT [PK_MTW_LEND_LIST_IDX] PRIMARY KEY CLUSTERED " _
 & " (" _
 & " [HOST_NM] ASC," _
 & " [PRT_ID] ASC," _
 & " [PATIENT_NO] ASC," _
 & " [HSP_HISTORY_NO] ASC," _
 & " [CH_NO] ASC," _
 & " [LENDITEM_CD] ASC" _
 & " )WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" _
 & " ) ON [PRIMARY]"

    ''' <summary>
    ''' The default is the literal 'ZZZZ', as for the lending tables.
    ''' </summary>
    Public Shared ReadOnly sql126 As String = _
    "ALTER TABLE [dbo].[MTW_LEND_LIST] ADD " _
    & " DEFAULT ('ZZZZ') FOR [LASTUPDUSER_CD]"

    ''' <summary>
    ''' This binds to the table just created by sql125. Running it again without the drop in sql124
    ''' fails, because LASTUPD_DT would already have a default. Inserts that omit the column take
    ''' the server clock, not the client's.
    ''' </summary>
    Public Shared ReadOnly sql127 As String = _
    "ALTER TABLE [dbo].[MTW_LEND_LIST] ADD " _
    & " DEFAULT (getdate()) FOR [LASTUPD_DT]"

    ''' <summary>
    ''' This must follow sql007. Dropping LORRIRIA_LENDITM in sql006 removed its indexes, and SELECT INTO
    ''' never copies indexes to the _TEMP table. With DROP_EXISTING = OFF, the create fails if an
    ''' index with this name already exists on the table, which cannot be the case right after the
    ''' rebuild.
    ''' </summary>
    Public Shared ReadOnly sql128 As String = _
  " CREATE NONCLUSTERED INDEX [LORRIRIA_LENDITMIDX_01] ON [dbo].[LORRIRIA_LENDITM]" _
    & " ( " _
    & "	[RECORD_RECEIPT_DT] ASC" _
    & " )WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"

    ''' <summary>
    ''' This is the second lookup index on the rebuilt LORRIRIA_LENDITM. No index is created here on the
    ''' OTHER receipt dates or on any barcode column.
    ''' </summary>
    Public Shared ReadOnly sql129 As String = _
    " CREATE NONCLUSTERED INDEX [LORRIRIA_LENDITMIDX_02] ON [dbo].[LORRIRIA_LENDITM]" _
    & " ( " _
    & "	[SUMMARY_RECEIPT_DT] ASC" _
    & " )WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"

    '================================================================================
    '  機能：[LORRIRIA_DPC]を再作成する
    '================================================================================
    Public Shared ReadOnly sql200 As String = _
    "SELECT * INTO [dbo].[LORRIRIA_DPC_TEMP] FROM [dbo].[LORRIRIA_DPC]"

    ''' <summary>
    ''' Run this only after sql200 has copied LORRIRIA_DPC into LORRIRIA_DPC_TEMP. A LORRIRIA_DPC_TEMP left over
    ''' from an earlier run makes sql200 fail, just as with sql005.
    ''' </summary>
    Public Shared ReadOnly sql201 As String = _
    "IF  EXISTS (SELECT * FROM sys.objects " _
    & "WHERE object_id = OBJECT_ID(N'[dbo].[LORRIRIA_DPC]') " _
    & "AND type in (N'U')) " _
    & "DROP TABLE [dbo].[LORRIRIA_DPC]"

    ''' <summary>
    ''' The key is PATIENT_NO, HSP_DT, DEPT_CD and MODEL_YEAR. HSP_HISTORY_NO is nullable and is not
    ''' part of the key. Rows copied back by sql205 must be unique on those four columns, or that
    ''' insert fails as a whole. DPC_001 to DPC_100 are all stored as text of up to 255 characters.
    ''' </summary>
    Public Shared ReadOnly sql202 As String = _
    "CREATE TABLE [dbo].[LORRIRIA_DPC](" _
    & " [PATIENT_NO] [nvarchar](10) NOT NULL," _
    & " [HSP_HISTORY_NO] [int] NULL," _
    & " [HSP_DT] [datetime] NOT NULL," _
    & " [OUT_HSP_DT] [datetime] NULL," _
    & " [DEPT_CD] [nvarchar](2) NOT NULL," _
    & " [MODEL_YEAR] [nvarchar](10) NOT NULL," _
    & " [DPC_001] [nvarchar](255) NULL," _
    & " [DPC_002] [nvarchar](255) NULL," _
    & " [DPC_003] [nvarchar](255) NULL," _
    & " [DPC_004] [nvarchar](255) NULL," _
    & " [DPC_005] [nvarchar](255) NULL," _
    & " [DPC_006] [nvarchar](255) NULL," _
    & " [DPC_007] [nvarchar](255) NULL," _
    & " [DPC_008] [nvarchar](255) NULL," _
    & " [DPC_009] [nvarchar](255) NULL," _
    & " [DPC_010] [nvarchar](255) NULL," _
    & " [DPC_011] [nvarchar](255) NULL," _
    & " [DPC_012] [nvarchar](255) NULL," _
    & " [DPC_013] [nvarchar](255) NULL," _
    & " [DPC_014] [nvarchar](255) NULL," _
    & " [DPC_015] [nvarchar](255) NULL," _
    & " [DPC_016] [nvarchar](255) NULL," _
    & " [DPC_017] [nvarchar](255) NULL," _
    & " [DPC_018] [nvarchar](255) NULL," _
    & " [DPC_019] [nvarchar](255) NULL," _
    & " [DPC_020] [nvarchar](255) NULL," _
    & " [DPC_021] [nvarchar](255) NULL," _
    & " [DPC_022] [nvarchar](255) NULL," _
    & " [DPC_023] [nvarchar](255) NULL," _
    & " [DPC_024] [nvarchar](255) NULL," _
    & " [DPC_025] [nvarchar](255) NULL," _
    & " [DPC_026] [nvarchar](255) NULL," _
    & " [DPC_027] [nvarchar](255) NULL," _
    & " [DPC_028] [nvarchar](255) NULL," _
    & " [DPC_029] [nvarchar](255) NULL," _
    & " [DPC_030] [nvarchar](255) NULL," _
    & " [DPC_031] [nvarchar](255) NULL," _
    & " [DPC_032] [nvarchar](255) NULL," _
    & " [DPC_033] [nvarchar](255) NULL," _
    & " [DPC_034] [nvarchar](255) NULL," _
    & " [DPC_035] [nvarchar](255) NULL," _
    & " [DPC_036] [nvarchar](255) NULL," _
    & " [DPC_037] [nvarchar](255) NULL," _
    & " [DPC_038] [nvarchar](255) NULL," _
    & " [DPC_039] [nvarchar](255) NULL," _
    & " [DPC_040] [nvarchar](255) NULL," _
    & " [DPC_041] [nvarchar](255) NULL," _
    & " [DPC_042] [nvarchar](255) NULL," _
    & " [DPC_043] [nvarchar](255) NULL," _
    & " [DPC_044] [nvarchar](255) NULL," _
    & " [DPC_045] [nvarchar](255) NULL," _
    & " [DPC_046] [nvarchar](255) NULL," _
    & " [DPC_047] [nvarchar](255) NULL," _
    & " [DPC_048] [nvarchar](255) NULL," _
    & " [DPC_049] [nvarchar](255) NULL," _
    & " [DPC_050] [nvarchar](255) NULL," _
    & " [DPC_051] [nvarchar](255) NULL," _
    & " [DPC_052] [nvarchar](255) NULL," _
    & " [DPC_053] [nvarchar](255) NULL," _
    & " [DPC_054] [nvarchar](255) NULL," _
    & " [DPC_055] [nvarchar](255) NULL," _
    & " [DPC_056] [nvarchar](255) NULL," _
    & " [DPC_057] [nvarchar](255) NULL," _
    & " [DPC_058] [nvarchar](255) NULL," _
    & " [DPC_059] [nvarchar](255) NULL," _
    & " [DPC_060] [nvarchar](255) NULL," _
    & " [DPC_061] [nvarchar](255) NULL," _
    & " [DPC_062] [nvarchar](255) NULL," _
    & " [DPC_063] [nvarchar](255) NULL," _
    & " [DPC_064] [nvarchar](255) NULL," _
    & " [DPC_065] [nvarchar](255) NULL," _
    & " [DPC_066] [nvarchar](255) NULL," _
    & " [DPC_067] [nvarchar](255) NULL," _
    & " [DPC_068] [nvarchar](255) NULL," _
    & " [DPC_069] [nvarchar](255) NULL," _
    & " [DPC_070] [nvarchar](255) NULL," _
    & " [DPC_071] [nvarchar](255) NULL," _
    & " [DPC_072] [nvarchar](255) NULL," _
    & " [DPC_073] [nvarchar](255) NULL," _
    & " [DPC_074] [nvarchar](255) NULL," _
    & " [DPC_075] [nvarchar](255) NULL," _
    & " [DPC_076] [nvarchar](255) NULL," _
    & " [DPC_077] [nvarchar](255) NULL," _
    & " [DPC_078] [nvarchar](255) NULL," _
    & " [DPC_079] [nvarchar](255) NULL," _
    & " [DPC_080] [nvarchar](255) NULL," _
    & " [DPC_081] [nvarchar](255) NULL," _
    & " [DPC_082] [nvarchar](255) NULL," _
    & " [DPC_083] [nvarchar](255) NULL," _
    & " [DPC_084] [nvarchar](255) NULL," _
    & " [DPC_085] [nvarchar](255) NULL," _
    & " [DPC_086] [nvarchar](255) NULL," _
    & " [DPC_087] [nvarchar](255) NULL," _
    & " [DPC_088] [nvarchar](255) NULL," _
    & " [DPC_089] [nvarchar](255) NULL," _
    & " [DPC_090] [nvarchar](255) NULL," _
    & " [DPC_091] [nvarchar](255) NULL," _
    & " [DPC_092] [nvarchar](255) NULL," _
    & " [DPC_093] [nvarchar](255) NULL," _
    & " [DPC_094] [nvarchar](255) NULL," _
    & " [DPC_095] [nvarchar](255) NULL," _
    & " [DPC_096] [nvarchar](255) NULL," _
    & " [DPC_097] [nvarchar](255) NULL," _
    & " [DPC_098] [nvarchar](255) NULL," _
    & " [DPC_099] [nvarchar](255) NULL," _
    & " [DPC_100] [nvarchar](255) NULL," _
    & " [DATA_CAPTURE_DT] [datetime] NULL," _
    & " [LASTUPDUSER_CD] [nvarchar](8) NOT NULL," _
    & " [LASTUPD_DT] [datetime] NOT NULL," _
    & " CONSTRAINT [PK_LORRIRIA_DPC_IDX] PRIMARY KEY CLUSTERED" _
    & " (" _
    & " [PATIENT_NO] ASC," _
    & " [HSP_DT] ASC," _
    & " [DEPT_CD] ASC," _
    & " [MODEL_YEAR] ASC" _
    & ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" _
    & ") ON [PRIMARY]"

    ''' <summary>
    ''' This default is built from CST_ADMIN_USER when the class loads. The same quoting and
    ''' 8-character rules as sql002 apply.
    ''' </summary>
    Public Shared ReadOnly sql203 As String = _
        "ALTER TABLE [dbo].[LORRIRIA_DPC] ADD  DEFAULT ('" & TELREMEX.clsConst.CST_ADMIN_USER & "') FOR [LASTUPDUSER_CD]"

    ''' <summary>
    ''' Copied rows keep their LASTUPD_DT, so this default serves only later inserts.
    ''' </summary>
    Public Shared ReadOnly sql204 As String = _
        "ALTER TABLE [dbo].[LORRIRIA_DPC] ADD  DEFAULT (getdate()) FOR [LASTUPD_DT]"

    ''' <summary>
    ''' Each list has 109 entries: 6 key and header columns, the 100 answers, and 3 trailing
    ''' columns. Both lists must keep the same order. The ORDER BY follows the clustered key, and
    ''' the stored order comes from that key either way. LASTUPDUSER_CD and LASTUPD_DT are copied,
    ''' so existing stamps survive the rebuild.
    ''' </summary>
    Public Shared ReadOnly sql205 As String = _
        "INSERT INTO [dbo].[LORRIRIA_DPC] " _
    & "([PATIENT_NO]" _
    & ",[HSP_HISTORY_NO]" _
    & ",[HSP_DT]" _
    & ",[OUT_HSP_DT]" _
    & ",[DEPT_CD]" _
    & ",[MODEL_YEAR]" _
    & ",[DPC_001],[DPC_002],[DPC_003],[DPC_004],[DPC_005],[DPC_006],[DPC_007],[DPC_008],[DPC_009],[DPC_010],[DPC_011],[DPC_012],[DPC_013],[DPC_014],[DPC_015],[DPC_016],[DPC_017],[DPC_018],[DPC_019],[DPC_020],[DPC_021],[DPC_022],[DPC_023],[DPC_024],[DPC_025],[DPC_026],[DPC_027],[DPC_028],[DPC_029],[DPC_030],[DPC_031],[DPC_032],[DPC_033],[DPC_034],[DPC_035],[DPC_036],[DPC_037],[DPC_038],[DPC_039],[DPC_040],[DPC_041],[DPC_042],[DPC_043],[DPC_044],[DPC_045],[DPC_046],[DPC_047],[DPC_048],[DPC_049],[DPC_050],[DPC_051],[DPC_052],[DPC_053],[DPC_054],[DPC_055],[DPC_056],[DPC_057],[DPC_058],[DPC_059],[DPC_060],[DPC_061],[DPC_062],[DPC_063],[DPC_064],[DPC_065],[DPC_066],[DPC_067],[DPC_068],[DPC_069],[DPC_070],[DPC_071],[DPC_072],[DPC_073],[DPC_074],[DPC_075],[DPC_076],[DPC_077],[DPC_078],[DPC_079],[DPC_080],[DPC_081],[DPC_082],[DPC_083],[DPC_084],[DPC_085],[DPC_086],[DPC_087],[DPC_088],[DPC_089],[DPC_090],[DPC_091],[DPC_092],[DPC_093],[DPC_094],[DPC_095],[DPC_096],[DPC_097],[DPC_098],[DPC_099],[DPC_100]" _
    & ",[DATA_CAPTURE_DT]" _
    & ",[LASTUPDUSER_CD]" _
    & ",[LASTUPD_DT])" _
    & " SELECT" _
    & " [PATIENT_NO],[HSP_HISTORY_NO],[HSP_DT],[OUT_HSP_DT],[DEPT_CD],[MODEL_YEAR]" _
    & ",[DPC_001],[DPC_002],[DPC_003],[DPC_004],[DPC_005],[DPC_006],[DPC_007],[DPC_008],[DPC_009],[DPC_010],[DPC_011],[DPC_012],[DPC_013],[DPC_014],[DPC_015],[DPC_016],[DPC_017],[DPC_018],[DPC_019],[DPC_020],[DPC_021],[DPC_022],[DPC_023],[DPC_024],[DPC_025],[DPC_026],[DPC_027],[DPC_028],[DPC_029],[DPC_030],[DPC_031],[DPC_032],[DPC_033],[DPC_034],[DPC_035],[DPC_036],[DPC_037],[DPC_038],[DPC_039],[DPC_040],[DPC_041],[DPC_042],[DPC_043],[DPC_044],[DPC_045],[DPC_046],[DPC_047],[DPC_048],[DPC_049],[DPC_050],[DPC_051],[DPC_052],[DPC_053],[DPC_054],[DPC_055],[DPC_056],[DPC_057],[DPC_058],[DPC_059],[DPC_060],[DPC_061],[DPC_062],[DPC_063],[DPC_064],[DPC_065],[DPC_066],[DPC_067],[DPC_068],[DPC_069],[DPC_070],[DPC_071],[DPC_072],[DPC_073],[DPC_074],[DPC_075],[DPC_076],[DPC_077],[DPC_078],[DPC_079],[DPC_080],[DPC_081],[DPC_082],[DPC_083],[DPC_084],[DPC_085],[DPC_086],[DPC_087],[DPC_088],[DPC_089],[DPC_090],[DPC_091],[DPC_092],[DPC_093],[DPC_094],[DPC_095],[DPC_096],[DPC_097],[DPC_098],[DPC_099],[DPC_100]" _
    & ",[DATA_CAPTURE_DT]" _
    & ",[LASTUPDUSER_CD]" _
    & ",[LASTUPD_DT]" _
    & " FROM [dbo].[LORRIRIA_DPC_TEMP] ORDER BY [PATIENT_NO],[HSP_DT],[DEPT_CD],[MODEL_YEAR]"

    ''' <summary>
    ''' Run this only after sql205 has succeeded, because until then LORRIRIA_DPC_TEMP holds the only
    ''' copy of the DPC rows.
    ''' </summary>
    Public Shared ReadOnly sql206 As String = _
    "IF  EXISTS (SELECT * FROM sys.objects " _
    & "WHERE object_id = OBJECT_ID(N'[dbo].[LORRIRIA_DPC_TEMP]') " _
    & "AND type in (N'U')) " _
    & "DROP TABLE [dbo].[LORRIRIA_DPC_TEMP]"

    '================================================================================
    '  機能：[MTM_DPC2012_ITM]を追加する
    '================================================================================
    Public Shared ReadOnly sql207 As String = _
        "IF  EXISTS (SELECT * FROM sys.objects " _
    & "WHERE object_id = OBJECT_ID(N'[dbo].[MTM_DPC2012_ITM]') " _
    & "AND type in (N'U')) " _
    & "DROP TABLE [dbo].[MTM_DPC2012_ITM]"

    ''' <summary>
    ''' sql207 drops this table before the create, which is why sql226 to sql264 can insert without
    ''' existence checks. If those inserts run again without the drop, the key (L_ITM_CD, S_ITM_CD)
    ''' rejects them. ASST_FLG holds five-character flag strings such as '01101'. CONTENT allows 50
    ''' characters.
    ''' </summary>
    Public Shared ReadOnly sql208 As String = _
    "CREATE TABLE [dbo].[MTM_DPC2012_ITM](" _
    & " [L_ITM_CD] [int] NOT NULL," _
    & " [S_ITM_CD] [int] NOT NULL," _
    & " [CONTENT] [nvarchar](50) NULL," _
    & " [ASST_FLG] [nvarchar](5) NULL," _
    & " [LASTUPDUSER_CD] [nvarchar](8) NOT NULL," _
    & " [LASTUPD_DT] [datetime] NOT NULL," _
    & " CONSTRAINT [PK_MTM_DPC2012_ITM_IDX] PRIMARY KEY CLUSTERED" _
    & " (" _
    & " [L_ITM_CD] ASC," _
    & " [S_ITM_CD] ASC" _
    & ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" _
    & ") ON [PRIMARY]"

    ''' <summary>
    ''' The seed inserts pass CST_ADMIN_USER themselves. This default covers only inserts that leave
    ''' the column out.
    ''' </summary>
    Public Shared ReadOnly sql209 As String = _
        "ALTER TABLE [dbo].[MTM_DPC2012_ITM] ADD  DEFAULT (" _
    & "'" & TELREMEX.clsConst.CST_ADMIN_USER & "')" _
    & " FOR [LASTUPDUSER_CD]"

    ''' <summary>
    ''' sql226 to sql264 leave out LASTUPD_DT, so each seeded item gets the server time of its own
    ''' insert from this default.
    ''' </summary>
    Public Shared ReadOnly sql210 As String = _
    "ALTER TABLE [dbo].[MTM_DPC2012_ITM] ADD  DEFAULT (getdate()) FOR [LASTUPD_DT]"

    '================================================================================
    '  機能：[MTM_DPC2012_ASST]を追加する
    '================================================================================
    Public Shared ReadOnly sql211 As String = _
        "IF  EXISTS (SELECT * FROM sys.objects" _
    & " WHERE object_id = OBJECT_ID(N'[dbo].[MTM_DPC2012_ASST]')" _
    & " AND type in (N'U')) DROP TABLE [dbo].[MTM_DPC2012_ASST]"

    ''' <summary>
    ''' This table has the same key as MTM_DPC2012_ITM. sql265 to sql303 give each seeded item,
    ''' (6,1) to (6,39), exactly one detail row with the same key pair. It is dropped by sql211
    ''' first, so those inserts also run without existence checks.
    ''' </summary>
    Public Shared ReadOnly sql212 As String = _
    "CREATE TABLE [dbo].[MTM_DPC2012_ASST](" _
    & " [L_ITM_CD] [int] NOT NULL," _
    & " [S_ITM_CD] [int] NOT NULL," _
    & " [TABLE_FIELD_NM] [nvarchar](20) NULL," _
    & " [UPDATED_OBJECT] [nvarchar](1) NULL," _
    & " [INPUT_FLG] [nvarchar](1) NULL," _
    & " [LASTUPDUSER_CD] [nvarchar](8) NOT NULL," _
    & " [LASTUPD_DT] [datetime] NOT NULL," _
    & " CONSTRAINT [PK_MTM_DPC2012_ASST_IDX] PRIMARY KEY CLUSTERED" _
    & " (" _
    & " [L_ITM_CD] ASC," _
    & " [S_ITM_CD] ASC" _
    & ")" _
    & "WITH (PAD_INDEX  = OFF, " _
    & "STATISTICS_NORECOMPUTE  = OFF, " _
    & "IGNORE_DUP_KEY = OFF, " _
    & "ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" _
    & ") ON [PRIMARY]"

    ''' <summary>
    ''' This default is built from text in the same way as sql209, with the same quoting and length
    ''' rules.
    ''' </summary>
    Public Shared ReadOnly sql213 As String = _
        "ALTER TABLE [dbo].[MTM_DPC2012_ASST] ADD  DEFAULT " _
    & "('" & TELREMEX.clsConst.CST_ADMIN_USER & "')" _
    & " FOR [LASTUPDUSER_CD]"

    ''' <summary>
    ''' The detail seeds sql265 to sql303 leave out LASTUPD_DT, so this default stamps each of them
    ''' with the server time.
    ''' </summary>
    Public Shared ReadOnly sql214 As String = _
        "ALTER TABLE [dbo].[MTM_DPC2012_ASST] ADD " _
    & " DEFAULT (getdate()) FOR [LASTUPD_DT]"

    '================================================================================
    '  機能：[MTW_RECEIPT_LIST]を再作成する
    '================================================================================
    Public Shared ReadOnly sql215 As String = _
    "IF  EXISTS (SELECT * FROM sys.objects " _
        & "WHERE object_id = OBJECT_ID(N'[dbo].[MTW_RECEIPT_LIST]') " _
        & "AND type in (N'U')) DROP TABLE [dbo].[MTW_RECEIPT_LIST]"

    ''' <summary>
    ''' sql215 drops this work table without a copy, so its rows are discarded. Its key matches
    ''' MTW_LEND_LIST. DOCTOR_NM is nvarchar(12) here but nvarchar(30) in MTW_LEND_LIST, so a name
    ''' that fits there can be too long for this column.
    ''' </summary>
    Public Shared ReadOnly sql216 As String = _
        "CREATE TABLE [dbo].[MTW_RECEIPT_LIST](" _
    & " [HOST_NM] [nvarchar](64) NOT NULL," _
    & " [PRT_ID] [nvarchar](10) NOT NULL," _
    & " [SORT_ORDER] [int] NULL," _
    & " [PATIENT_NO] [nvarchar](10) NOT NULL," _
    & " [HSP_HISTORY_NO] [int] NOT NULL," _
    & " [CH_NO] [int] NOT NULL," _
    & " [LENDITEM_CD] [nvarchar](1) NOT NULL," _
    & " [LENDITEM_NM] [nvarchar](20) NULL," _
    & " [LENDITEM_RNM] [nvarchar](6) NULL," _
    & " [BYOREKI_NO] [nvarchar](10) NULL," _
    & " [PATIENT_NM] [nvarchar](255) NULL," _
    & " [PATIENT_KNM] [nvarchar](255) NULL," _
    & " [GENDER_CD] [nvarchar](1) NULL," _
    & " [GENDER_NM] [nvarchar](2) NULL," _
    & " [DEPT_CD] [nvarchar](2) NULL," _
    & " [DEPT_NM] [nvarchar](16) NULL," _
    & " [DEPT_RNM] [nvarchar](6) NULL," _
    & " [WARD_CD] [nvarchar](3) NULL," _
    & " [WARD_NM] [nvarchar](16) NULL," _
    & " [WARD_RNM] [nvarchar](6) NULL," _
    & " [HSP_DT] [datetime] NULL," _
    & " [OUT_HSP_DT] [datetime] NULL," _
    & " [HSP_CNL_CD] [nvarchar](2) NULL," _
    & " [HSP_CNL_NM] [nvarchar](20) NULL," _
    & " [HSP_CNL_RNM] [nvarchar](6) NULL," _
    & " [OUT_HSP_CNL_CD] [nvarchar](2) NULL," _
    & " [OUT_HSP_CNL_NM] [nvarchar](20) NULL," _
    & " [OUT_HSP_CNL_RNM] [nvarchar](6) NULL," _
    & " [OUT_HSP_OUTCOME_CD] [nvarchar](2) NULL," _
    & " [OUT_HSP_OUTCOME_NM] [nvarchar](20) NULL," _
    & " [OUT_HSP_OUTCOME_RNM] [nvarchar](6) NULL," _
    & " [HSP_DAYS] [int] NULL," _
    & " [DOCTOR_CD] [nvarchar](8) NULL," _
    & " [DOCTOR_NM] [nvarchar](12) NULL," _
    & " [ISSUE_DT] [datetime] NULL," _
    & " [EXPECTBACK_DT] [datetime] NULL," _
    & " [ERR_FLG] [int] NULL," _
    & " [DSPORDER] [int] NULL," _
    & " [MNGSTATUS_CD] [nvarchar](2) NULL," _
    & " [MNGSTATUS_NM] [nvarchar](20) NULL," _
    & " [MNGSTATUS1_RNM] [nvarchar](6) NULL," _
    & " [KEEPLCT_CD] [nvarchar](3) NULL," _
    & " [KEEPLCT_NM] [nvarchar](20) NULL," _
    & " [KEEPLCT_RNM] [nvarchar](6) NULL," _
    & " [CNT] [int] NULL," _
    & " [SELECTED] [int] NULL," _
    & " [RECEIPT_DT] [datetime] NULL," _
    & " [ARG_STATUS_CD] [nvarchar](2) NULL," _
    & " [ARG_STATUS_NM] [nvarchar](20) NULL," _
    & " [ARG_STATUS_RNM] [nvarchar](6) NULL," _
    & " [RECIPIENT_CD] [nvarchar](8) NULL," _
    & " [RECIPIENT_NM] [nvarchar](30) NULL," _
    & " [MAKER_CD] [nvarchar](8) NULL," _
    & " [MAKER_NM] [nvarchar](30) NULL," _
    & " [ARG_STATUS_DSPORDER] [int] NULL," _
    & " [RECIPIENT_DSPORDER] [int] NULL," _
    & " [MAKER_DSPORDER] [int] NULL," _
    & " [DEPT_DSPORDER] [int] NULL," _
    & " [WARD_DSPORDER] [int] NULL," _
    & " [DOCTOR_DSPORDER] [int] NULL," _
    & " [MNGSTATUS_DSPORDER] [int] NULL," _
    & " [KEEPLCT_DSPORDER] [int] NULL," _
    & " [HSP_CNL_DSPORDER] [int] NULL," _
    & " [OUT_HSP_CNL_DSPORDER] [int] NULL," _
    & " [OUT_HSP_OUTCOME_DSPORDER] [int] NULL," _
    & " [LASTUPDUSER_CD] [nvarchar](8) NOT NULL," _
    & " [LASTUPD_DT] [datetime] NOT NULL," _
    & " CONSTRAINT [PK_MTW_RECEIPT_LIST_IDX] PRIMARY KEY CLUSTERED" _
    & " (" _
    & " [HOST_NM] ASC," _
    & " [PRT_ID] ASC," _
    & " [PATIENT_NO] ASC," _
    & " [HSP_HISTORY_NO] ASC," _
    & " [CH_NO] ASC," _
    & " [LENDITEM_CD] ASC" _
    & ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON)" _
    & " ON [PRIMARY]) ON [PRIMARY]"

    ''' <summary>
    ''' This default is built from CST_ADMIN_USER, as for the DPC tables, unlike the 'ZZZZ' default
    ''' on MTW_LEND_LIST.
    ''' </summary>
    Public Shared ReadOnly sql217 As String = _
    "ALTER TABLE [dbo].[MTW_RECEIPT_LIST] ADD " _
    & " DEFAULT ('" & TELREMEX.clsConst.CST_ADMIN_USER & "') FOR [LASTUPDUSER_CD]"

    ''' <summary>
    ''' Besides the key, this table gets only these two defaults here; no secondary index is created
    ''' on it. As with sql127, a rerun needs sql215 and sql216 first, because a column takes only
    ''' one DEFAULT.
    ''' </summary>
    Public Shared ReadOnly sql218 As String = _
    "ALTER TABLE [dbo].[MTW_RECEIPT_LIST] ADD " _
    & " DEFAULT (getdate()) FOR [LASTUPD_DT]"

    '================================================================================
    '  機能：[新規環境変数追加(DPC2012適用開始日=>2012/04/01設定)]
    '================================================================================
    Public Shared ReadOnly sql223 As String = _
   "IF NOT EXISTS (SELECT * FROM [dbo].[XTM_ENV] WHERE [OPERATING_SET_CD] = '00101') " _
    & "INSERT INTO [dbo].[XTM_ENV] ([OPERATING_SET_CD],[GRP_CD],[PRD_CD],[GRP2_NM],[SET_NM],[EXPLANATION],[SET_VAL],[INPUT_DIV],[PREOPERATING_SET_CD],[DSPORDER],[DSP_CD],[LASTUPDUSER_CD]) " _
    & "VALUES " _
    & "('00101',1,1,'DPC情報','2012年度版の適用開始日（退院日）','','2012/04/01',5,'',38,'M1038','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    '================================================================================
    '  機能：[7][DPC出力]、[8][DPC取込]
    '================================================================================
    Public Shared ReadOnly sql224 As String = _
   "IF NOT EXISTS (SELECT * FROM [dbo].[XTM_PRODUCT] WHERE [PRD_NO] = 7) " _
    & "INSERT INTO [dbo].[XTM_PRODUCT] ([PRD_NO],[PRD_NM],[REQ_ACTIVATION],[LIC_NUM],[HASH_CD],[PRD_START_DT],[PRD_END_DT],[HSP_NM],[DSPORDER],[LASTUPDUSER_CD]) " _
    & "VALUES " _
    & "(7,'DPC出力',1,0,NULL,NULL,NULL,NULL,5,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Like sql224, this is guarded by IF NOT EXISTS, so a rerun leaves one row per PRD_NO.
    ''' DSPORDER 6 places it directly after product 7's 5. REQ_ACTIVATION 1, LIC_NUM 0, and NULL
    ''' HASH_CD, dates and HSP_NM give it the same starting values as product 7.
    ''' </summary>
    Public Shared ReadOnly sql225 As String = _
    "IF NOT EXISTS (SELECT * FROM [dbo].[XTM_PRODUCT] WHERE [PRD_NO] = 8) " _
    & "INSERT INTO [dbo].[XTM_PRODUCT] ([PRD_NO],[PRD_NM],[REQ_ACTIVATION],[LIC_NUM],[HASH_CD],[PRD_START_DT],[PRD_END_DT],[HSP_NM],[DSPORDER],[LASTUPDUSER_CD]) " _
    & "VALUES " _
    & "(8,'DPC取込',1,0,NULL,NULL,NULL,NULL,6,'" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    '================================================================================
    '  機能：項目マスタ[マスタアイテム登録]の追加
    '================================================================================
    Public Shared ReadOnly sql226 As String = _
   "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
    & "VALUES " _
    & "(6,1,'現在の妊娠の有無','01101','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Items are numbered (6, S_ITM_CD) from 1 to 39 with no gaps. Each one needs a detail row in
    ''' sql265 to sql303 with the same pair.
    ''' </summary>
    Public Shared ReadOnly sql227 As String = _
   "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
    & "VALUES " _
    & "(6,2,'出生時体重','01100','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Item (6,3) is the gestational weeks at birth. S_ITM_CD is an int, so the clustered key sorts
    ''' 3 before 10 numerically. With text, '10' would sort before '3'.
    ''' </summary>
    Public Shared ReadOnly sql228 As String = _
   "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
    & "VALUES " _
    & "(6,3,'出生時妊娠週数','01100','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Item (6,4) is height. ASST_FLG is stored as five characters, so '01100' keeps its leading
    ''' zero instead of being read as the number 1100.
    ''' </summary>
    Public Shared ReadOnly sql229 As String = _
   "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
    & "VALUES " _
    & "(6,4,'身長','01100','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Item (6,5) is weight. Its '01200' is the only seeded ASST_FLG with a character other than 0
    ''' or 1.
    ''' </summary>
    Public Shared ReadOnly sql230 As String = _
   "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
    & "VALUES " _
    & "(6,5,'体重','01200','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Full-width brackets and the multiplication sign each count as one character toward the
    ''' 50-character CONTENT limit.
    ''' </summary>
    Public Shared ReadOnly sql231 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,6,'喫煙指数（1日の喫煙本数×喫煙年数）','01100','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Item (6,7) is the admission-time JCS text. The letters are full-width, so a search for
    ''' half-width 'JCS' does not find this CONTENT.
    ''' </summary>
    Public Shared ReadOnly sql232 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,7,'入院時意識障害ある場合のＪＣＳ','01000','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Only 入院時 versus 退院時 sets this CONTENT apart from (6,7), and both use ASST_FLG '01000'. The
    ''' key differs, so even identical texts would be accepted.
    ''' </summary>
    Public Shared ReadOnly sql233 As String = _
   "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
    & "VALUES " _
    & "(6,8,'退院時意識障害ある場合のＪＣＳ','01000','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Items (6,9) and (6,10) form another admission and discharge pair, for the ADL score, again
    ''' with '01000'.
    ''' </summary>
    Public Shared ReadOnly sql234 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,9,'入院時のＡＤＬスコア','01000','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' S_ITM_CD 10 is the first two-digit code. As an int it sorts after 9, and its detail row is
    ''' sql274.
    ''' </summary>
    Public Shared ReadOnly sql235 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,10,'退院時のＡＤＬスコア','01000','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Item (6,11), first onset or recurrence of cancer, shares ASST_FLG '01101' with (6,1) in
    ''' sql226.
    ''' </summary>
    Public Shared ReadOnly sql236 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,11,'がんの初発、再発','01101','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Items (6,12) to (6,14) are the T, N and M parts of the UICC staging, each with full-width
    ''' letters and brackets.
    ''' </summary>
    Public Shared ReadOnly sql237 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,12,'ＵＩＣＣ病期分類（Ｔ）','01000','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' The N item differs from its neighbours only in the letter inside the full-width brackets.
    ''' All three use '01000'.
    ''' </summary>
    Public Shared ReadOnly sql238 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,13,'ＵＩＣＣ病期分類（Ｎ）','01000','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' This completes the T, N, M trio. The edition item (6,39) in sql264 spells 'UICC' in
    ''' half-width letters, so an exact text match treats the two spellings as different strings.
    ''' </summary>
    Public Shared ReadOnly sql239 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,14,'ＵＩＣＣ病期分類（Ｍ）','01000','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Item (6,15) is the cancer stage under the handling rules. The blank line after this
    ''' statement has no effect; numbering resumes at 16.
    ''' </summary>
    Public Shared ReadOnly sql240 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,15,'癌取り扱い規約に基づくがんのＳｔａｇｅ分類','01000','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"


    ''' <summary>
    ''' Item (6,16) mixes Japanese with half-width Latin and a half-width space. Each of these
    ''' counts as one character toward the 50-character CONTENT limit.
    ''' </summary>
    Public Shared ReadOnly sql241 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,16,'発症前 Rankin Scale','01101','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Item (6,17), the discharge-time modified Rankin Scale, goes with (6,16). Both carry '01101'.
    ''' </summary>
    Public Shared ReadOnly sql242 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,17,'退院時 modified Rankin Scale','01101','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Item (6,18), stroke onset timing, uses '01000', like the staging items before it.
    ''' </summary>
    Public Shared ReadOnly sql243 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,18,'脳卒中の発症時期','01000','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' The Hugh-Jones name uses full-width letters and a full-width dash. A half-width spelling
    ''' would be a different string.
    ''' </summary>
    Public Shared ReadOnly sql244 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,19,'Ｈｕｇｈ－Ｊｏｎｅｓ分類','01101','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Item (6,20) is the NYHA class for heart failure. Items 19 to 22 all carry ASST_FLG '01101'.
    ''' </summary>
    Public Shared ReadOnly sql245 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,20,'心不全のＮＹＨＡ心機能分類','01101','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' At 39 characters, this is the longest CONTENT seeded here. The column allows 50; under
    ''' default settings a longer text makes the insert fail.
    ''' </summary>
    Public Shared ReadOnly sql246 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,21,'狭心症、慢性虚血性心疾患における入院時の重症度：ＣＣＳ分類入院時における重症度','01101','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Item (6,22), the Killip-class severity at admission, runs to 36 characters, within the 50
    ''' allowed.
    ''' </summary>
    Public Shared ReadOnly sql247 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,22,'急性心筋梗塞における入院時の重症度：Ｋｉｌｌｉｐ分類入院時における重症度','01101','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Item (6,23), pneumonia severity, uses '01000'.
    ''' </summary>
    Public Shared ReadOnly sql248 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,23,'肺炎の重症度分類','01000','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Item (6,24), the Child-Pugh class, is written in full-width letters with a full-width dash
    ''' and uses '01100'.
    ''' </summary>
    Public Shared ReadOnly sql249 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,24,'肝硬変のＣｈｉｌｄ－Ｐｕｇｈ分類','01100','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Item (6,25), acute pancreatitis severity, shares '01100' with the numeric-style items around
    ''' it.
    ''' </summary>
    Public Shared ReadOnly sql250 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,25,'急性膵炎の重症度分類','01100','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Item (6,26), the Burn Index, is written in full-width letters. A half-width 'Burn Index'
    ''' would not match this CONTENT.
    ''' </summary>
    Public Shared ReadOnly sql251 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,26,'Ｂｕｒｎ Ｉｎｄｅｘ','01100','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Items (6,27) and (6,28) share the prefix その他の重傷度分類・, naming another severity scale and its
    ''' class code.
    ''' </summary>
    Public Shared ReadOnly sql252 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,27,'その他の重傷度分類・名称','01000','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' The second half of that pair differs from (6,27) only after the prefix. Both use '01000'.
    ''' </summary>
    Public Shared ReadOnly sql253 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,28,'その他の重傷度分類・分類番号または記号','01000','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Item (6,29), gestational weeks at admission, is separate from (6,3), which covers weeks at
    ''' birth.
    ''' </summary>
    Public Shared ReadOnly sql254 As String = _
 "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,29,'入院時の妊娠週数','01100','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Items (6,30) to (6,32) all refer to the mental health law. This one, the admission type,
    ''' uses '01101'.
    ''' </summary>
    Public Shared ReadOnly sql255 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,30,'精神保健福祉法における入院形態','01101','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Item (6,31), isolation days under that law, uses '01100'.
    ''' </summary>
    Public Shared ReadOnly sql256 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,31,'精神保健福祉法に基づく隔離日数','01100','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Item (6,32), physical restraint days, pairs with (6,31) and has the same flag.
    ''' </summary>
    Public Shared ReadOnly sql257 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,32,'精神保健福祉法に基づく身体拘束日数','01100','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Item (6,33), the GAF scale at admission, uses '01100'.
    ''' </summary>
    Public Shared ReadOnly sql258 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,33,'入院時ＧＡＦ尺度','01100','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Item (6,34), the disease-name additional code, uses '01000'.
    ''' </summary>
    Public Shared ReadOnly sql259 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,34,'病名付加コード','01000','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Item (6,35), presence of chemotherapy, uses '01101', directly before the single '11001'
    ''' item.
    ''' </summary>
    Public Shared ReadOnly sql260 As String = _
 "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,35,'化学療法の有無','01101','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' This is the only seeded item whose ASST_FLG starts with '1'; the other 38 start with '0'.
    ''' </summary>
    Public Shared ReadOnly sql261 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,36,'テモゾロミド（初発の初回治療に限る）の有無','11001','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Item (6,37), delivery around the admission, uses '01101'.
    ''' </summary>
    Public Shared ReadOnly sql262 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,37,'入院周辺の分娩の有無','01101','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Item (6,38), blood loss at delivery, follows (6,37) and uses '01100'.
    ''' </summary>
    Public Shared ReadOnly sql263 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,38,'分娩時出血量','01100','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' This is the last item, S_ITM_CD 39. A new item needs the next S_ITM_CD and a paired detail
    ''' row.
    ''' </summary>
    Public Shared ReadOnly sql264 As String = _
 "INSERT INTO [dbo].[MTM_DPC2012_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,39,'UICC病期分類（版）','01101','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    '================================================================================
    '  機能：項目マスタ詳細[詳細アイテム登録]の追加
    '================================================================================
    Public Shared ReadOnly sql265 As String = _
   "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
    & "VALUES " _
    & "(6,1,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Every detail row follows the same pattern: TABLE_FIELD_NM and UPDATED_OBJECT are seeded as
    ''' empty strings, not NULL, and INPUT_FLG is '1'. A test for NULL in those two columns does not
    ''' match these rows.
    ''' </summary>
    Public Shared ReadOnly sql266 As String = _
   "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
    & "VALUES " _
    & "(6,2,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for item (6,3) from sql228. No foreign key links the two tables, so the database does
    ''' not enforce this pairing.
    ''' </summary>
    Public Shared ReadOnly sql267 As String = _
   "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
    & "VALUES " _
    & "(6,3,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for (6,4) in sql229. LASTUPDUSER_CD is passed explicitly, so the sql213 default is
    ''' not used by these seeds.
    ''' </summary>
    Public Shared ReadOnly sql268 As String = _
   "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
    & "VALUES " _
    & "(6,4,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for (6,5) in sql230. The '' values fit nvarchar(20) and nvarchar(1), because an empty
    ''' string has length 0.
    ''' </summary>
    Public Shared ReadOnly sql269 As String = _
   "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
    & "VALUES " _
    & "(6,5,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for (6,6) in sql231. ISNULL(TABLE_FIELD_NM,'') = '' matches this row, while
    ''' TABLE_FIELD_NM IS NULL does not.
    ''' </summary>
    Public Shared ReadOnly sql270 As String = _
 "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
  & "VALUES " _
  & "(6,6,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for (6,7) in sql232. INPUT_FLG is stored as the one-character text '1'.
    ''' </summary>
    Public Shared ReadOnly sql271 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,7,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for (6,8) in sql233. If this insert failed, rows (6,1) to (6,7) would already be in
    ''' the table.
    ''' </summary>
    Public Shared ReadOnly sql272 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
  & "VALUES " _
  & "(6,8,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for (6,9) in sql234. Its LASTUPD_DT comes from the sql214 default at the moment of
    ''' this insert.
    ''' </summary>
    Public Shared ReadOnly sql273 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,9,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for (6,10) in sql235. The int key sorts it after (6,9) whatever order the inserts run
    ''' in.
    ''' </summary>
    Public Shared ReadOnly sql274 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,10,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for (6,11) in sql236. A second run without sql211 fails on this key pair.
    ''' </summary>
    Public Shared ReadOnly sql275 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,11,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for (6,12) in sql237, the first of the T, N, M staging trio.
    ''' </summary>
    Public Shared ReadOnly sql276 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,12,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for (6,13) in sql238. UPDATED_OBJECT holds '' in a column that allows one character.
    ''' </summary>
    Public Shared ReadOnly sql277 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,13,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for (6,14) in sql239. Without a foreign key, deleting that item would leave this row
    ''' in place.
    ''' </summary>
    Public Shared ReadOnly sql278 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,14,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for (6,15) in sql240. Like the rows before it, TABLE_FIELD_NM starts empty.
    ''' </summary>
    Public Shared ReadOnly sql279 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,15,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for (6,16) in sql241. The server sets LASTUPD_DT because the column list leaves it
    ''' out.
    ''' </summary>
    Public Shared ReadOnly sql280 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,16,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for (6,17) in sql242. Changing the S_ITM_CD here without changing the item breaks the
    ''' one-to-one pairing.
    ''' </summary>
    Public Shared ReadOnly sql281 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,17,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for (6,18) in sql243. INPUT_FLG '1' matches every other seeded detail row.
    ''' </summary>
    Public Shared ReadOnly sql282 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,18,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for (6,19) in sql244. Its key pair (6,19) must stay unique within this table.
    ''' </summary>
    Public Shared ReadOnly sql283 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,19,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for (6,20) in sql245. LASTUPDUSER_CD gets the constant as fixed when the class
    ''' loaded.
    ''' </summary>
    Public Shared ReadOnly sql284 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,20,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for (6,21) in sql246, the item with the longest CONTENT. Detail rows carry no text,
    ''' so length does not matter here.
    ''' </summary>
    Public Shared ReadOnly sql285 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,21,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for (6,22) in sql247. Both tables order this row by the same (L_ITM_CD, S_ITM_CD)
    ''' key.
    ''' </summary>
    Public Shared ReadOnly sql286 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,22,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for (6,23) in sql248. An empty TABLE_FIELD_NM has LEN 0, not NULL.
    ''' </summary>
    Public Shared ReadOnly sql287 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,23,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for (6,24) in sql249. If this row were missing, nothing in the database would report
    ''' it.
    ''' </summary>
    Public Shared ReadOnly sql288 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,24,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for (6,25) in sql250. Its timestamp may differ slightly from its neighbours, because
    ''' each insert reads the server clock.
    ''' </summary>
    Public Shared ReadOnly sql289 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,25,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for (6,26) in sql251. As with every seed, UPDATED_OBJECT is '' rather than NULL.
    ''' </summary>
    Public Shared ReadOnly sql290 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,26,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for (6,27) in sql252. Key (6,27) is distinct from (6,28), though the items' texts
    ''' share a prefix.
    ''' </summary>
    Public Shared ReadOnly sql291 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,27,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for (6,28) in sql253. This insert depends on sql212 having created the table.
    ''' </summary>
    Public Shared ReadOnly sql292 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,28,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for (6,29) in sql254. The key of this row does not depend on the item's ASST_FLG.
    ''' </summary>
    Public Shared ReadOnly sql293 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,29,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for (6,30) in sql255, the first of the three mental health law items.
    ''' </summary>
    Public Shared ReadOnly sql294 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,30,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for (6,31) in sql256. INPUT_FLG '1' is text, so comparing it with the string '1'
    ''' needs no conversion.
    ''' </summary>
    Public Shared ReadOnly sql295 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,31,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for (6,32) in sql257. A rerun of this insert alone fails on the existing key.
    ''' </summary>
    Public Shared ReadOnly sql296 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,32,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for (6,33) in sql258. The server clock stamps it through the sql214 default.
    ''' </summary>
    Public Shared ReadOnly sql297 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,33,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for (6,34) in sql259. Both text columns are empty and INPUT_FLG is '1', the same as
    ''' every other detail row.
    ''' </summary>
    Public Shared ReadOnly sql298 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,34,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for (6,35) in sql260. The int key keeps it between (6,34) and (6,36).
    ''' </summary>
    Public Shared ReadOnly sql299 As String = _
 "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
  & "VALUES " _
  & "(6,35,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for (6,36) in sql261. It is seeded just like the rest, even though that item's
    ''' ASST_FLG is the only one beginning with '1'.
    ''' </summary>
    Public Shared ReadOnly sql300 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,36,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for (6,37) in sql262. Removing this insert leaves item (6,37) without a detail row.
    ''' </summary>
    Public Shared ReadOnly sql301 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,37,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Detail for (6,38) in sql263, the last detail row before the (6,39) row that closes the set.
    ''' </summary>
    Public Shared ReadOnly sql302 As String = _
  "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
   & "VALUES " _
   & "(6,38,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' This closes the pairing: 39 detail rows for the 39 items in sql226 to sql264.
    ''' </summary>
    Public Shared ReadOnly sql303 As String = _
 "INSERT INTO [dbo].[MTM_DPC2012_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) " _
  & "VALUES " _
  & "(6,39,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

End Class
