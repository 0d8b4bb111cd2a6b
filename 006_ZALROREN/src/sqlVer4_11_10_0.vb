Option Explicit On

''' -----------------------------------------------------------------------
''' <summary>
''' TLVバージョンアップSQL
''' </summary>
''' <history>
''' 2011.10.01 V4.11.10.0対応
''' </history>
''' -----------------------------------------------------------------------
Public Class sqlVer4_11_10_0

#Region " バージョン "


    ''' <summary>
    ''' TLVバージョン情報
    ''' </summary>
    Public Shared ReadOnly sqlInsVersion As String = "IF EXISTS (SELECT ID FROM XTM_VERSION ) DELETE FROM XTM_VERSION" & ControlChars.NewLine & ControlChars.NewLine & _
                                      "INSERT INTO XTM_VERSION(ID,MEG_VER,MIN_VER,BLD_VER,REV_VER,REMARKS,LASTUPDUSER_CD,LASTUPD_DT) VALUES('1',4,11,10,0," & _
                                        "'V4製品出荷(2011/10/01～)','" & TELREMEX.clsConst.CST_ADMIN_USER & "','" & Now.ToString & "')"

#End Region

#Region " SQL文(更新)"

    ''' <summary>
    ''' 貸出アイテムテーブル
    ''' </summary>
    Public Shared ReadOnly sql000 As String = "SELECT * INTO [dbo].[LORRIRIA_LENDITM_TEMP] FROM [dbo].[LORRIRIA_LENDITM]"
    ''' <summary>
    ''' This drop may run only after sql000 has copied every row into LORRIRIA_LENDITM_TEMP, or the
    ''' lending items are lost. SELECT INTO copies columns and rows but not the primary key or
    ''' defaults, which is why sql002 to sql004 rebuild them. Dropping the table also drops any
    ''' indexes on it, so sql125 and sql126 can use their names again.
    ''' </summary>
    Public Shared ReadOnly sql001 As String = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[LORRIRIA_LENDITM]') AND type in (N'U')) DROP TABLE [dbo].[LORRIRIA_LENDITM]"
    ''' <summary>
    ''' The rebuilt table adds RECORD_BARCODE, SUMMARY_BARCODE and OTHER1_BARCODE to OTHER3_BARCODE
    ''' as nullable nvarchar(25). Being nullable lets sql005 load the old rows with NULL in them.
    ''' The clustered key allows one row per PATIENT_NO, HSP_HISTORY_NO and CH_NO and stores rows in
    ''' that order.
    ''' </summary>
    Public Shared ReadOnly sql002 As String = "CREATE TABLE [dbo].[LORRIRIA_LENDITM](" & _
                                              "	[PATIENT_NO] [nvarchar](10) NOT NULL," & _
                                              "	[HSP_HISTORY_NO] [int] NOT NULL," & _
                                              "	[CH_NO] [int] NOT NULL," & _
                                              "	[RECORD_COUNT] [int] NULL," & _
                                              "	[RECORD_RECEIPT_DT] [datetime] NULL," & _
                                              "	[RECORD_RECIPIENT_CD] [nvarchar](8) NULL," & _
                                              "	[RECORD_KEEPLCT_CD] [nvarchar](3) NULL," & _
                                              "	[RECORD_ARG_STATUS_CD] [nvarchar](2) NULL," & _
                                              "	[RECORD_MNGSTATUS_CD] [nvarchar](2) NULL," & _
                                              "	[RECORD_BARCODE] [nvarchar](25) NULL," & _
                                              "	[SUMMARY_COUNT] [int] NULL," & _
                                              "	[SUMMARY_RECEIPT_DT] [datetime] NULL," & _
                                              "	[SUMMARY_KEEPLCT_CD] [nvarchar](3) NULL," & _
                                              "	[SUMMARY_MAKER_CD] [nvarchar](8) NULL," & _
                                              "	[SUMMARY_MNGSTATUS_CD] [nvarchar](2) NULL," & _
                                              "	[SUMMARY_BARCODE] [nvarchar](25) NULL," & _
                                              "	[OTHER1_COUNT] [int] NULL," & _
                                              "	[OTHER1_RECEIPT_DT] [datetime] NULL," & _
                                              "	[OTHER1_KEEPLCT_CD] [nvarchar](3) NULL," & _
                                              "	[OTHER1_MNGSTATUS_CD] [nvarchar](2) NULL," & _
                                              "	[OTHER1_BARCODE] [nvarchar](25) NULL," & _
                                              "	[OTHER2_COUNT] [int] NULL," & _
                                              "	[OTHER2_RECEIPT_DT] [datetime] NULL," & _
                                              "	[OTHER2_KEEPLCT_CD] [nvarchar](3) NULL," & _
                                              "	[OTHER2_MNGSTATUS_CD] [nvarchar](2) NULL," & _
                                              "	[OTHER2_BARCODE] [nvarchar](25) NULL," & _
                                              "	[OTHER3_COUNT] [int] NULL," & _
                                              "	[OTHER3_RECEIPT_DT] [datetime] NULL," & _
                                              "	[OTHER3_KEEPLCT_CD] [nvarchar](3) NULL," & _
                                              "	[OTHER3_MNGSTATUS_CD] [nvarchar](2) NULL," & _
                                              "	[OTHER3_BARCODE] [nvarchar](25) NULL," & _
                                              "	[SUMMARY_APPROVAL_DT] [datetime] NULL," & _
                                              "	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL," & _
                                              "	[LASTUPD_DT] [datetime] NOT NULL," & _
                                              " CONSTRAINT [PK_LORRIRIA_LENDITM_IDX] PRIMARY KEY CLUSTERED" & _
                                              "(" & _
                                              "	[PATIENT_NO] ASC," & _
                                              "	[HSP_HISTORY_NO] ASC," & _
                                              "	[CH_NO] ASC" & _
                                              ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" & _
                                              ") ON [PRIMARY]"
    ''' <summary>
    ''' This default has no name, so SQL Server makes one up, and changing or dropping it later
    ''' means looking that name up in the catalog. It applies only when an insert leaves
    ''' LASTUPDUSER_CD out.
    ''' </summary>
    Public Shared ReadOnly sql003 As String = "ALTER TABLE [dbo].[LORRIRIA_LENDITM] ADD  DEFAULT ('ZZZZ') FOR [LASTUPDUSER_CD]"
    ''' <summary>
    ''' When an insert omits LASTUPD_DT, it takes the database server's clock through getdate().
    ''' sqlInsVersion instead takes the time from the application machine through Now.
    ''' </summary>
    Public Shared ReadOnly sql004 As String = "ALTER TABLE [dbo].[LORRIRIA_LENDITM] ADD  DEFAULT (getdate()) FOR [LASTUPD_DT]"
    ''' <summary>
    ''' The insert and select column lists pair up by position, 34 columns each, so adding or moving
    ''' a column means editing both lists together. The five barcode columns get NULL and nothing is
    ''' read for them from LORRIRIA_LENDITM_TEMP, so every copied row starts with no barcodes.
    ''' LASTUPDUSER_CD and LASTUPD_DT are copied unchanged. Because they are listed explicitly, a
    ''' NULL in an old row does not take the sql003 or sql004 default; it breaks the NOT NULL rule
    ''' and stops the insert. A repeated key also stops the whole statement, since IGNORE_DUP_KEY is
    ''' OFF.
    ''' </summary>
    Public Shared ReadOnly sql005 As String = "INSERT INTO [dbo].[LORRIRIA_LENDITM](" & _
                                              " [PATIENT_NO],[HSP_HISTORY_NO],[CH_NO], [RECORD_COUNT],[RECORD_RECEIPT_DT],[RECORD_RECIPIENT_CD],[RECORD_KEEPLCT_CD],[RECORD_ARG_STATUS_CD],[RECORD_MNGSTATUS_CD],[RECORD_BARCODE], [SUMMARY_COUNT],[SUMMARY_RECEIPT_DT],[SUMMARY_KEEPLCT_CD],[SUMMARY_MAKER_CD],[SUMMARY_MNGSTATUS_CD],[SUMMARY_BARCODE], [OTHER1_COUNT],[OTHER1_RECEIPT_DT],[OTHER1_KEEPLCT_CD],[OTHER1_MNGSTATUS_CD],[OTHER1_BARCODE], [OTHER2_COUNT],[OTHER2_RECEIPT_DT],[OTHER2_KEEPLCT_CD],[OTHER2_MNGSTATUS_CD],[OTHER2_BARCODE], [OTHER3_COUNT],[OTHER3_RECEIPT_DT],[OTHER3_KEEPLCT_CD],[OTHER3_MNGSTATUS_CD],[OTHER3_BARCODE], [SUMMARY_APPROVAL_DT],[LASTUPDUSER_CD],[LASTUPD_DT]" & _
                                              ") SELECT " & _
                                              "[PATIENT_NO],[HSP_HISTORY_NO],[CH_NO], [RECORD_COUNT],[RECORD_RECEIPT_DT],[RECORD_RECIPIENT_CD],[RECORD_KEEPLCT_CD],[RECORD_ARG_STATUS_CD],[RECORD_MNGSTATUS_CD],NULL, [SUMMARY_COUNT],[SUMMARY_RECEIPT_DT],[SUMMARY_KEEPLCT_CD],[SUMMARY_MAKER_CD],[SUMMARY_MNGSTATUS_CD],NULL, [OTHER1_COUNT],[OTHER1_RECEIPT_DT],[OTHER1_KEEPLCT_CD],[OTHER1_MNGSTATUS_CD],NULL, [OTHER2_COUNT],[OTHER2_RECEIPT_DT],[OTHER2_KEEPLCT_CD],[OTHER2_MNGSTATUS_CD],NULL, [OTHER3_COUNT],[OTHER3_RECEIPT_DT],[OTHER3_KEEPLCT_CD],[OTHER3_MNGSTATUS_CD],NULL, [SUMMARY_APPROVAL_DT],[LASTUPDUSER_CD],[LASTUPD_DT] FROM [dbo].[LORRIRIA_LENDITM_TEMP]"
    ''' <summary>
    ''' This drop runs only after sql005 has moved the rows back into LORRIRIA_LENDITM. The table must
    ''' not be left behind: SELECT INTO in sql000 needs LORRIRIA_LENDITM_TEMP not to exist, so a leftover
    ''' copy would make the next run of sql000 fail.
    ''' </summary>
    Public Shared ReadOnly sql006 As String = " IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[LORRIRIA_LENDITM_TEMP]') AND type in (N'U')) DROP TABLE [dbo].[LORRIRIA_LENDITM_TEMP]"

#End Region

#Region " SQL文(追加)"

    ''' <summary>
    ''' 貸出準備テーブル
    ''' </summary>
    Public Shared ReadOnly sql007 As String = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[LORRIRIA_LENDPREPARE]') AND type in (N'U')) DROP TABLE [dbo].[LORRIRIA_LENDPREPARE]"
    ''' <summary>
    ''' sql007 drops any earlier LORRIRIA_LENDPREPARE, so after this step the table is always empty. Its
    ''' key extends the lending item key with LENDITEM_CD, one character, and LENDSERIAL_NO. One
    ''' chart can therefore hold several rows per item code, told apart by serial number.
    ''' </summary>
    Public Shared ReadOnly sql008 As String = "CREATE TABLE [dbo].[LORRIRIA_LENDPREPARE](" & _
                                    "	[PATIENT_NO] [nvarchar](10) NOT NULL," & _
                                    "	[HSP_HISTORY_NO] [int] NOT NULL," & _
                                    "	[CH_NO] [int] NOT NULL," & _
                                    "	[LENDITEM_CD] [nvarchar](1) NOT NULL," & _
                                    "	[LENDSERIAL_NO] [int] NOT NULL," & _
                                    "	[SLIP_CD] [nvarchar](10) NULL," & _
                                    "	[LENDAIM_CD] [nvarchar](2) NULL," & _
                                    "	[LCT_CD] [nvarchar](3) NULL," & _
                                    "	[ISSUE_DT] [datetime] NULL," & _
                                    "	[EXPECTBACK_DT] [datetime] NULL," & _
                                    "	[URGEDBACK_DT] [datetime] NULL," & _
                                    "	[BACK_DT] [datetime] NULL," & _
                                    "	[BORROWER_DIV] [nvarchar](3) NULL," & _
                                    "	[BORROWER_CD] [nvarchar](8) NULL," & _
                                    "	[BORROWER_NM] [nvarchar](30) NULL," & _
                                    "	[TAKER_DIV] [nvarchar](3) NULL," & _
                                    "	[TAKER_CD] [nvarchar](8) NULL," & _
                                    "	[TAKER_NM] [nvarchar](30) NULL," & _
                                    "	[LENDCLERK_CD] [nvarchar](8) NULL," & _
                                    "	[BACKCLERK_CD] [nvarchar](8) NULL," & _
                                    "	[REMARKS] [nvarchar](100) NULL," & _
                                    "	[IN_OUT_HSP_DIV] [nvarchar](2) NULL," & _
                                    "	[LASTUPDUSER_CD] [nvarchar](8) NOT NULL," & _
                                    "	[LASTUPD_DT] [datetime] NOT NULL," & _
                                    " CONSTRAINT [PK_LORRIRIA_LENDPREPARE_IDX] PRIMARY KEY CLUSTERED" & _
                                    "(" & _
                                    "	[PATIENT_NO] ASC," & _
                                    "	[HSP_HISTORY_NO] ASC," & _
                                    "	[CH_NO] ASC," & _
                                    "	[LENDITEM_CD] ASC," & _
                                    "	[LENDSERIAL_NO] ASC" & _
                                    ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" & _
                                    ") ON [PRIMARY]"
    ''' <summary>
    ''' This default is unnamed like the ones on LORRIRIA_LENDITM and fills LASTUPDUSER_CD only when an
    ''' insert leaves it out.
    ''' </summary>
    Public Shared ReadOnly sql009 As String = "ALTER TABLE [dbo].[LORRIRIA_LENDPREPARE] ADD  DEFAULT ('ZZZZ') FOR [LASTUPDUSER_CD]"
    ''' <summary>
    ''' When an insert omits LASTUPD_DT, it gets the server's current time.
    ''' </summary>
    Public Shared ReadOnly sql010 As String = "ALTER TABLE [dbo].[LORRIRIA_LENDPREPARE] ADD  DEFAULT (getdate()) FOR [LASTUPD_DT]"

    ''' <summary>
    ''' 比較患者情報テーブルマスタ　データ削除
    ''' </summary>
    Public Shared ReadOnly sql011 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT1' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET TEXT1=NULL"
    ''' <summary>
    ''' Every statement in this block, including the TEXT1 one above, follows one rule. If
    ''' MTM_ASST2_ITM holds any row for the field name whose ITEM_NM is NULL or empty, that column
    ''' of LORRIRIA_ASST2 is set to NULL in every row, because the UPDATE has no WHERE. If no row names
    ''' the field, or every such row has a name, the column keeps its data. SQL Server ignores
    ''' trailing spaces when comparing with =, so a name made only of spaces also counts as empty.
    ''' The field name appears twice in each string, once in the SPT_FIELD_NM test and once in the
    ''' SET, and the two must stay the same.
    ''' </summary>
    Public Shared ReadOnly sql012 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT2' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET TEXT2=NULL"
    ''' <summary>
    ''' Worked case for TEXT3: if MTM_ASST2_ITM has a row with SPT_FIELD_NM 'TEXT3' and ITEM_NM
    ''' NULL, ISNULL turns the name into '', the comparison with '' is true, EXISTS succeeds and
    ''' TEXT3 becomes NULL in every LORRIRIA_ASST2 row. If the only TEXT3 row has ITEM_NM 'Height',
    ''' the test is false and TEXT3 is left as it is.
    ''' </summary>
    Public Shared ReadOnly sql013 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT3' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET TEXT3=NULL"
    ''' <summary>
    ''' With duplicates, the empty row wins. If MTM_ASST2_ITM holds two TEXT4 rows, one named
    ''' 'Weight' and one with ITEM_NM '', EXISTS finds the second and TEXT4 is cleared even though
    ''' the field also has a name. EXISTS stops at the first qualifying row, so the number of such
    ''' rows makes no difference.
    ''' </summary>
    Public Shared ReadOnly sql014 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT4' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET TEXT4=NULL"
    ''' <summary>
    ''' ITEM_CD in the select list plays no part. EXISTS only asks whether a qualifying row is
    ''' present, so the result is the same whatever ITEM_CD holds, NULL included. Only SPT_FIELD_NM
    ''' and ITEM_NM take part in the test, and no other column of MTM_ASST2_ITM is read.
    ''' </summary>
    Public Shared ReadOnly sql015 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT5' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET TEXT5=NULL"
    ''' <summary>
    ''' The IF governs just the single UPDATE that follows it, and the UPDATE itself reads nothing
    ''' from MTM_ASST2_ITM. The master table and LORRIRIA_ASST2 are tied together only by the
    ''' literal column name, so no join or key links a master row to the data rows being cleared.
    ''' </summary>
    Public Shared ReadOnly sql016 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT6' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET TEXT6=NULL"
    ''' <summary>
    ''' Each statement reads only MTM_ASST2_ITM, which none of them changes, and writes one column
    ''' of LORRIRIA_ASST2 that no other statement in this block writes. Running the block in any
    ''' order therefore ends in the same state, and no statement depends on another having run
    ''' first.
    ''' </summary>
    Public Shared ReadOnly sql017 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT7' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET TEXT7=NULL"
    ''' <summary>
    ''' The master rows are not changed here, so the empty name that triggered the clearing is still
    ''' there afterwards. Running the string again with the same master data clears TEXT8 once more,
    ''' including any value written into it since the first run.
    ''' </summary>
    Public Shared ReadOnly sql018 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT8' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET TEXT8=NULL"
    ''' <summary>
    ''' Empty tables raise no error. If LORRIRIA_ASST2 has no rows, the UPDATE touches none and
    ''' succeeds. If MTM_ASST2_ITM is empty, EXISTS is false for every field name and no column is
    ''' cleared.
    ''' </summary>
    Public Shared ReadOnly sql019 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT9' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET TEXT9=NULL"
    ''' <summary>
    ''' The = operator compares the whole value, not a prefix, so a master row for 'TEXT1' never
    ''' triggers this statement, and a row for 'TEXT10' never triggers the TEXT1 statement in
    ''' sql011. Trailing blanks are padded away in the comparison, so a stored SPT_FIELD_NM of
    ''' 'TEXT10 ' still matches, while a leading blank does not.
    ''' </summary>
    Public Shared ReadOnly sql020 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT10' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET TEXT10=NULL"
    ''' <summary>
    ''' Whether a stored SPT_FIELD_NM of 'text11' matches 'TEXT11' depends on that column's
    ''' collation. A case-insensitive collation treats them as equal. A case-sensitive one does not,
    ''' and then TEXT11 keeps its data.
    ''' </summary>
    Public Shared ReadOnly sql021 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT11' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET TEXT11=NULL"
    ''' <summary>
    ''' In the first text block the constant number is ten more than the field number, so the
    ''' constant for TEXTn, with n from 1 to 12, is numbered 10 + n, and TEXT12 is sql022. The
    ''' number fields follow straight on, with NUMBER1 at sql023.
    ''' </summary>
    Public Shared ReadOnly sql022 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT12' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET TEXT12=NULL"

    ''' <summary>
    ''' NUMBER1 to NUMBER12 are cleared by the same rule as the text fields above.
    ''' </summary>
    Public Shared ReadOnly sql023 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER1' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET NUMBER1=NULL"
    ''' <summary>
    ''' NUMBERn, with n from 1 to 12, is constant 22 + n, so NUMBER2 is sql024 and NUMBER12 is
    ''' sql034. NULL carries no type of its own in the SET, so the same statement shape fits number,
    ''' text, date and combo columns with no conversion.
    ''' </summary>
    Public Shared ReadOnly sql024 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER2' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET NUMBER2=NULL"
    ''' <summary>
    ''' SQL Server checks the column names of an existing table when it compiles the batch. If
    ''' LORRIRIA_ASST2 has no NUMBER3 column, the whole string fails even when the IF test would
    ''' have been false. When the test is true, the UPDATE also needs NUMBER3 to accept NULL, or it
    ''' stops with a constraint error.
    ''' </summary>
    Public Shared ReadOnly sql025 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER3' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET NUMBER3=NULL"
    ''' <summary>
    ''' With no WHERE clause every row is written, even rows that already hold NULL. In a table of
    ''' 500 rows where 480 already hold NULL in NUMBER4, the statement still reports 500 rows
    ''' affected.
    ''' </summary>
    Public Shared ReadOnly sql026 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER4' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET NUMBER4=NULL"
    ''' <summary>
    ''' ISNULL(ITEM_NM,'')='' holds exactly when ITEM_NM is NULL or made only of blanks. Traced:
    ''' NULL becomes '' and matches; '' matches; '   ' matches once trailing blanks are padded; ' X'
    ''' does not match, because only trailing blanks are ignored.
    ''' </summary>
    Public Shared ReadOnly sql027 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER5' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET NUMBER5=NULL"
    ''' <summary>
    ''' A single UPDATE is atomic in SQL Server, so a failure part way leaves no half-applied change
    ''' to NUMBER6. Either every row gets NULL or none does.
    ''' </summary>
    Public Shared ReadOnly sql028 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER6' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET NUMBER6=NULL"
    ''' <summary>
    ''' The strings open no transaction of their own. Each holds one statement with no batch
    ''' separator, so it can be sent as a single command text.
    ''' </summary>
    Public Shared ReadOnly sql029 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER7' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET NUMBER7=NULL"
    ''' <summary>
    ''' Nothing in this block keeps a copy of the cleared values. The LORRIRIA_LENDITM rebuild works
    ''' differently: there, sql000 copies the rows to LORRIRIA_LENDITM_TEMP before sql001 drops the
    ''' table.
    ''' </summary>
    Public Shared ReadOnly sql030 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER8' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET NUMBER8=NULL"
    Public Shared ReadOnly sql031 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER9' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET NUMBER9=NULL"
    ''' <summary>
    ''' Exact matching keeps NUMBER1 and NUMBER10 apart. A master row naming 'NUMBER1' with an empty
    ''' ITEM_NM clears only NUMBER1 through sql023, never NUMBER10, NUMBER11 or NUMBER12.
    ''' </summary>
    Public Shared ReadOnly sql032 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER10' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET NUMBER10=NULL"
    ''' <summary>
    ''' ISNULL returns the type of its first argument, so '' is converted to ITEM_NM's type before
    ''' the comparison. An empty literal is empty in every character type, so the test behaves the
    ''' same whether ITEM_NM is varchar or nvarchar.
    ''' </summary>
    Public Shared ReadOnly sql033 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER11' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET NUMBER11=NULL"
    ''' <summary>
    ''' NUMBER12 closes the first number block, and the date fields begin at sql035 with DATE1.
    ''' </summary>
    Public Shared ReadOnly sql034 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER12' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET NUMBER12=NULL"

    ''' <summary>
    ''' DATE1 to DATE12 are cleared by the same rule; the date fields handled in this step stop at
    ''' DATE12.
    ''' </summary>
    Public Shared ReadOnly sql035 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='DATE1' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET DATE1=NULL"
    ''' <summary>
    ''' DATEn is constant 34 + n, so DATE2 is sql036 and DATE12 is sql046. The date fields appear
    ''' only in this block of twelve; the later continuation blocks cover text, number and combo
    ''' fields only.
    ''' </summary>
    Public Shared ReadOnly sql036 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='DATE2' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET DATE2=NULL"
    Public Shared ReadOnly sql037 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='DATE3' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET DATE3=NULL"
    Public Shared ReadOnly sql038 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='DATE4' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET DATE4=NULL"
    ''' <summary>
    ''' Each statement runs its own EXISTS check, so the date block alone queries MTM_ASST2_ITM
    ''' twelve separate times, each time looking for its own SPT_FIELD_NM value.
    ''' </summary>
    Public Shared ReadOnly sql039 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='DATE5' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET DATE5=NULL"
    Public Shared ReadOnly sql040 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='DATE6' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET DATE6=NULL"
    ''' <summary>
    ''' The decision rests on the master name alone. The dates already stored in DATE7 play no part,
    ''' so a row holding a recent date is cleared just like one holding an old date.
    ''' </summary>
    Public Shared ReadOnly sql041 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='DATE7' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET DATE7=NULL"
    ''' <summary>
    ''' A cleared DATE8 gets no fallback value. The column becomes NULL rather than a placeholder
    ''' date, so every row of LORRIRIA_ASST2 then holds no date in it.
    ''' </summary>
    Public Shared ReadOnly sql042 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='DATE8' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET DATE8=NULL"
    Public Shared ReadOnly sql043 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='DATE9' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET DATE9=NULL"
    ''' <summary>
    ''' As with the text and number fields, 'DATE1' and 'DATE10' are different values under =.
    ''' DATE1's master row therefore has no effect on DATE10, DATE11 or DATE12.
    ''' </summary>
    Public Shared ReadOnly sql044 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='DATE10' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET DATE10=NULL"
    Public Shared ReadOnly sql045 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='DATE11' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET DATE11=NULL"
    ''' <summary>
    ''' DATE12 is the highest date field cleared in this class, and COMBO1 follows as sql047.
    ''' </summary>
    Public Shared ReadOnly sql046 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='DATE12' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET DATE12=NULL"

    ''' <summary>
    ''' COMBO1 to COMBO12 are cleared by the same rule.
    ''' </summary>
    Public Shared ReadOnly sql047 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO1' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO1=NULL"
    ''' <summary>
    ''' COMBOn, with n from 1 to 12, is constant 46 + n, so COMBO2 is sql048 and COMBO12 is sql058.
    ''' </summary>
    Public Shared ReadOnly sql048 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO2' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO2=NULL"
    Public Shared ReadOnly sql049 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO3' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO3=NULL"
    Public Shared ReadOnly sql050 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO4' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO4=NULL"
    ''' <summary>
    ''' The EXISTS test and the UPDATE are two steps of one IF statement. A master row that another
    ''' session adds or renames between them is not looked at again before the column is cleared.
    ''' </summary>
    Public Shared ReadOnly sql051 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO5' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO5=NULL"
    Public Shared ReadOnly sql052 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO6' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO6=NULL"
    Public Shared ReadOnly sql053 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO7' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO7=NULL"
    Public Shared ReadOnly sql054 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO8' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO8=NULL"
    ''' <summary>
    ''' The field names are plain literals without the N prefix and hold only ASCII letters and
    ''' digits. Comparing them with SPT_FIELD_NM therefore gives the same result whether that column
    ''' is varchar or nvarchar.
    ''' </summary>
    Public Shared ReadOnly sql055 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO9' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO9=NULL"
    ''' <summary>
    ''' 'COMBO1' and 'COMBO10' are separate values under =. An empty-named COMBO1 row clears only
    ''' COMBO1 through sql047, and COMBO10 depends on its own row in MTM_ASST2_ITM.
    ''' </summary>
    Public Shared ReadOnly sql056 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO10' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO10=NULL"
    Public Shared ReadOnly sql057 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO11' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO11=NULL"
    ''' <summary>
    ''' The first four blocks end here after 48 statements, sql011 to sql058, with twelve for each
    ''' field kind. The text fields resume at TEXT13 with sql059.
    ''' </summary>
    Public Shared ReadOnly sql058 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO12' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO12=NULL"

    ''' <summary>
    ''' TEXT13 to TEXT30 continue the text fields. From here on, the constant numbers no longer line
    ''' up with the field numbers, so find a field by the name inside its string.
    ''' </summary>
    Public Shared ReadOnly sql059 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT13' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET TEXT13=NULL"
    ''' <summary>
    ''' TEXTn, with n from 13 to 30, is constant 46 + n, the same offset as the first combo block.
    ''' So TEXT14 is sql060 and TEXT30 is sql076.
    ''' </summary>
    Public Shared ReadOnly sql060 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT14' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET TEXT14=NULL"
    Public Shared ReadOnly sql061 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT15' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET TEXT15=NULL"
    ''' <summary>
    ''' Whether TEXT16 is cleared depends only on MTM_ASST2_ITM at the moment this statement runs. A
    ''' name filled in before the run keeps the column; a name emptied after the run has no effect
    ''' until the string runs again.
    ''' </summary>
    Public Shared ReadOnly sql062 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT16' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET TEXT16=NULL"
    Public Shared ReadOnly sql063 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT17' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET TEXT17=NULL"
    ''' <summary>
    ''' In a string that tested 'TEXT18' but set TEXT19, TEXT19 would be cleared whenever TEXT18's
    ''' master row had no name, and TEXT18 would be left untouched.
    ''' </summary>
    Public Shared ReadOnly sql064 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT18' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET TEXT18=NULL"
    Public Shared ReadOnly sql065 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT19' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET TEXT19=NULL"
    Public Shared ReadOnly sql066 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT20' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET TEXT20=NULL"
    Public Shared ReadOnly sql067 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT21' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET TEXT21=NULL"
    ''' <summary>
    ''' 'TEXT2' and 'TEXT22' are separate values under =, so this statement reacts only to a master
    ''' row whose SPT_FIELD_NM is exactly TEXT22, apart from trailing blanks.
    ''' </summary>
    Public Shared ReadOnly sql068 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT22' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET TEXT22=NULL"
    Public Shared ReadOnly sql069 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT23' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET TEXT23=NULL"
    Public Shared ReadOnly sql070 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT24' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET TEXT24=NULL"
    Public Shared ReadOnly sql071 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT25' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET TEXT25=NULL"
    ''' <summary>
    ''' The statement never reads the column's old value. Clearing a TEXT26 that is already NULL
    ''' everywhere gives the same end state, so repeated runs do not build up any change.
    ''' </summary>
    Public Shared ReadOnly sql072 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT26' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET TEXT26=NULL"
    Public Shared ReadOnly sql073 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT27' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET TEXT27=NULL"
    Public Shared ReadOnly sql074 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT28' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET TEXT28=NULL"
    Public Shared ReadOnly sql075 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT29' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET TEXT29=NULL"
    ''' <summary>
    ''' TEXT30 is the last text field, making 30 text fields in all: 12 in the first block and 18
    ''' here. NUMBER13 follows as sql077.
    ''' </summary>
    Public Shared ReadOnly sql076 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='TEXT30' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET TEXT30=NULL"

    ''' <summary>
    ''' NUMBER13 to NUMBER30 continue the numeric fields under the same rule.
    ''' </summary>
    Public Shared ReadOnly sql077 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER13' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET NUMBER13=NULL"
    ''' <summary>
    ''' NUMBERn, with n from 13 to 30, is constant 64 + n, so NUMBER14 is sql078 and NUMBER30 is
    ''' sql094.
    ''' </summary>
    Public Shared ReadOnly sql078 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER14' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET NUMBER14=NULL"
    Public Shared ReadOnly sql079 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER15' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET NUMBER15=NULL"
    Public Shared ReadOnly sql080 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER16' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET NUMBER16=NULL"
    Public Shared ReadOnly sql081 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER17' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET NUMBER17=NULL"
    ''' <summary>
    ''' NUMBER1 and NUMBER18 are different values to =. A master row for 'NUMBER1' reaches only
    ''' sql023 and none of NUMBER10 to NUMBER19.
    ''' </summary>
    Public Shared ReadOnly sql082 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER18' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET NUMBER18=NULL"
    Public Shared ReadOnly sql083 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER19' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET NUMBER19=NULL"
    Public Shared ReadOnly sql084 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER20' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET NUMBER20=NULL"
    ''' <summary>
    ''' The IF form raises no error when its test is false; it simply skips the UPDATE. A caller
    ''' therefore sees no error both when NUMBER21 was cleared and when it was left alone.
    ''' </summary>
    Public Shared ReadOnly sql085 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER21' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET NUMBER21=NULL"
    Public Shared ReadOnly sql086 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER22' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET NUMBER22=NULL"
    ''' <summary>
    ''' Once NUMBER23 is cleared, SQL aggregates such as SUM or AVG over LORRIRIA_ASST2 skip the
    ''' NULLs rather than count them as zero.
    ''' </summary>
    Public Shared ReadOnly sql087 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER23' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET NUMBER23=NULL"
    Public Shared ReadOnly sql088 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER24' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET NUMBER24=NULL"
    Public Shared ReadOnly sql089 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER25' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET NUMBER25=NULL"
    Public Shared ReadOnly sql090 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER26' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET NUMBER26=NULL"
    Public Shared ReadOnly sql091 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER27' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET NUMBER27=NULL"
    ''' <summary>
    ''' Each of these strings is a Shared ReadOnly field, built once during type initialization and
    ''' holding no parameters, so its text is the same on every execution. The same holds for
    ''' sqlInsVersion, whose Now value is taken at that moment and not when the insert runs.
    ''' </summary>
    Public Shared ReadOnly sql092 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER28' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET NUMBER28=NULL"
    Public Shared ReadOnly sql093 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER29' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET NUMBER29=NULL"
    ''' <summary>
    ''' NUMBER30 is the last number field, making 30 number fields in all, like the text fields. The
    ''' combo fields resume at COMBO13 with sql095.
    ''' </summary>
    Public Shared ReadOnly sql094 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='NUMBER30' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET NUMBER30=NULL"

    ''' <summary>
    ''' COMBO13 to COMBO36 continue the combo fields, which run further than the text and number
    ''' groups.
    ''' </summary>
    Public Shared ReadOnly sql095 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO13' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO13=NULL"
    ''' <summary>
    ''' COMBOn, with n from 13 to 36, is constant 82 + n, so COMBO14 is sql096 and COMBO36 is
    ''' sql118.
    ''' </summary>
    Public Shared ReadOnly sql096 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO14' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO14=NULL"
    Public Shared ReadOnly sql097 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO15' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO15=NULL"
    Public Shared ReadOnly sql098 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO16' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO16=NULL"
    Public Shared ReadOnly sql099 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO17' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO17=NULL"
    ''' <summary>
    ''' When its test is true, each statement updates the whole of LORRIRIA_ASST2, since no WHERE
    ''' narrows it. If every combo name in this block is empty, that means 24 full-table updates for
    ''' this block alone.
    ''' </summary>
    Public Shared ReadOnly sql100 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO18' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO18=NULL"
    Public Shared ReadOnly sql101 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO19' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO19=NULL"
    Public Shared ReadOnly sql102 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO20' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO20=NULL"
    Public Shared ReadOnly sql103 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO21' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO21=NULL"
    ''' <summary>
    ''' 'COMBO2' and 'COMBO22' are separate values under =, so a master row for COMBO2 clears only
    ''' COMBO2 through sql048.
    ''' </summary>
    Public Shared ReadOnly sql104 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO22' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO22=NULL"
    Public Shared ReadOnly sql105 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO23' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO23=NULL"
    Public Shared ReadOnly sql106 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO24' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO24=NULL"
    Public Shared ReadOnly sql107 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO25' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO25=NULL"
    ''' <summary>
    ''' An ITEM_NM holding any non-blank character, even a single one, makes the test false for that
    ''' row. If that row is the only COMBO26 row, COMBO26 keeps its values.
    ''' </summary>
    Public Shared ReadOnly sql108 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO26' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO26=NULL"
    Public Shared ReadOnly sql109 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO27' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO27=NULL"
    ''' <summary>
    ''' A master row whose ITEM_NM is NULL and one whose ITEM_NM is '' lead to the same result. The
    ''' statement cannot tell a field that was never named from one whose name was erased.
    ''' </summary>
    Public Shared ReadOnly sql110 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO28' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO28=NULL"
    Public Shared ReadOnly sql111 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO29' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO29=NULL"
    ''' <summary>
    ''' COMBO3 and COMBO30 to COMBO36 share a prefix but not a value, so the COMBO3 master row
    ''' reaches only sql049.
    ''' </summary>
    Public Shared ReadOnly sql112 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO30' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO30=NULL"
    Public Shared ReadOnly sql113 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO31' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO31=NULL"
    Public Shared ReadOnly sql114 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO32' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO32=NULL"
    ''' <summary>
    ''' A further field such as COMBO37 would take a new constant naming COMBO37 in both the
    ''' SPT_FIELD_NM test and the SET. The column would also have to exist in LORRIRIA_ASST2, since
    ''' otherwise the batch fails to compile.
    ''' </summary>
    Public Shared ReadOnly sql115 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO33' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO33=NULL"
    Public Shared ReadOnly sql116 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO34' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO34=NULL"
    Public Shared ReadOnly sql117 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO35' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO35=NULL"
    ''' <summary>
    ''' COMBO36 closes the clearing statements: 30 text, 30 number, 12 date and 36 combo fields, 108
    ''' statements from sql011 to sql118. None of them touches LORRIRIA_LENDITM,
    ''' LORRIRIA_LENDPREPARE or MTW_LEND_LIST, the tables that the other statements in this class
    ''' rebuild or create.
    ''' </summary>
    Public Shared ReadOnly sql118 As String = "IF  EXISTS (SELECT ITEM_CD FROM MTM_ASST2_ITM WHERE SPT_FIELD_NM='COMBO36' AND ISNULL(ITEM_NM,'')='') UPDATE LORRIRIA_ASST2 SET COMBO36=NULL"

    ''' <summary>
    ''' 貸出一覧ワークテーブル
    ''' </summary>
    Public Shared ReadOnly sql121 As String = " IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[MTW_LEND_LIST]') AND type in (N'U')) DROP TABLE [dbo].[MTW_LEND_LIST]"
    ''' <summary>
    ''' Work table rows are keyed first by HOST_NM and PRT_ID, so each host and PRT_ID pair keeps
    ''' its own set. The same patient, history, chart and item code can therefore appear once under
    ''' each pair but only once within it. sql121 drops any earlier table first, so every run of
    ''' this step starts the work table empty.
    ''' </summary>
    Public Shared ReadOnly sql122 As String = "CREATE TABLE [dbo].[MTW_LEND_LIST](" & _
                                              " [HOST_NM] [nvarchar](64) NOT NULL," & _
                                              " [PRT_ID] [nvarchar](10) NOT NULL," & _
                                              " [SORT_ORDER] [int] NULL," & _
                                              " [PATIENT_NO] [nvarchar](10) NOT NULL," & _
                                              " [HSP_HISTORY_NO] [int] NOT NULL," & _
                                              " [CH_NO] [int] NOT NULL," & _
                                              " [LENDITEM_CD] [nvarchar](1) NOT NULL," & _
                                              " [LENDITEM_NM] [nvarchar](20) NULL," & _
                                              " [BYOREKI_NO] [nvarchar](10) NULL," & _
                                              " [PATIENT_NM] [nvarchar](255) NULL," & _
                                              " [PATIENT_KNM] [nvarchar](255) NULL," & _
                                              " [GENDER_CD] [nvarchar](1) NULL," & _
                                              " [GENDER_NM] [nvarchar](2) NULL," & _
                                              " [DEPT_CD] [nvarchar](2) NULL," & _
                                              " [DEPT_NM] [nvarchar](16) NULL," & _
                                              " [DEPT_RNM] [nvarchar](6) NULL," & _
                                              " [WARD_CD] [nvarchar](3) NULL," & _
                                              " [WARD_NM] [nvarchar](16) NULL," & _
                                              " [WARD_RNM] [nvarchar](6) NULL," & _
                                              " [HSP_DT] [datetime] NULL," & _
                                              " [OUT_HSP_DT] [datetime] NULL," & _
                                              " [HSP_CNL_CD] [nvarchar](2) NULL," & _
                                              " [HSP_CNL_NM] [nvarchar](20) NULL," & _
                                              " [HSP_CNL_RNM] [nvarchar](6) NULL," & _
                                              " [OUT_HSP_CNL_CD] [nvarchar](2) NULL," & _
                                              " [OUT_HSP_CNL_NM] [nvarchar](20) NULL," & _
                                              " [OUT_HSP_CNL_RNM] [nvarchar](6) NULL," & _
                                              " [OUT_HSP_OUTCOME_CD] [nvarchar](2) NULL," & _
                                              " [OUT_HSP_OUTCOME_NM] [nvarchar](20) NULL," & _
                                              " [OUT_HSP_OUTCOME_RNM] [nvarchar](6) NULL," & _
                                              " [HSP_DAYS] [int] NULL," & _
                                              " [DOCTOR_CD] [nvarchar](8) NULL," & _
                                              " [DOCTOR_NM] [nvarchar](30) NULL," & _
                                              " [ERR_FLG] [int] NULL," & _
                                              " [DSPORDER] [int] NULL," & _
                                              " [MNGSTATUS_CD] [nvarchar](2) NULL," & _
                                              " [MNGSTATUS_NM] [nvarchar](20) NULL," & _
                                              " [MNGSTATUS1_RNM] [nvarchar](6) NULL," & _
                                              " [KEEPLCT_CD] [nvarchar](3) NULL," & _
                                              " [KEEPLCT_NM] [nvarchar](20) NULL," & _
                                              " [KEEPLCT_RNM] [nvarchar](6) NULL," & _
                                              " [CNT] [int] NULL," & _
                                              " [ISSUE_DT] [datetime] NULL," & _
                                              " [EXPECTBACK_DT] [datetime] NULL," & _
                                              " [LENDITEM_RNM] [nvarchar](6) NULL," & _
                                              " [SELECTED] [int] NULL," & _
                                              " [BORROWER_DIV] [nvarchar](3) NULL," & _
                                              " [BORROWER_CD] [nvarchar](8) NULL," & _
                                              " [BORROWER_NM] [nvarchar](30) NULL," & _
                                              " [LENDAIM_CD] [nvarchar](2) NULL," & _
                                              " [LENDAIM_NM] [nvarchar](20) NULL," & _
                                              " [LENDAIM_RNM] [nvarchar](6) NULL," & _
                                              " [LCT_CD] [nvarchar](255) NULL," & _
                                              " [LCT_NM] [nvarchar](20) NULL," & _
                                              " [LCT_RNM] [nvarchar](6) NULL," & _
                                              " [REMARKS] [nvarchar](100) NULL," & _
                                              " [TAKER_DIV] [nvarchar](3) NULL," & _
                                              " [TAKER_CD] [nvarchar](8) NULL," & _
                                              " [TAKER_NM] [nvarchar](30) NULL," & _
                                              " [LENDCLERK_CD] [nvarchar](8) NULL," & _
                                              " [LENDCLERK_NM] [nvarchar](30) NULL," & _
                                              " [BORROWERDIV_NM] [nvarchar](20) NULL," & _
                                              " [TAKER_DIV_NM] [nvarchar](20) NULL," & _
                                              " [SLIP_CD] [nvarchar](10) NULL," & _
                                              " [LENDAIM_DSPORDER] [int] NULL," & _
                                              " [BORROWERDIV_DSPORDER] [int] NULL," & _
                                              " [BORROWER_DSPORDER] [int] NULL," & _
                                              " [LCT_DSPORDER] [int] NULL," & _
                                              " [LENDCLERK_DSPORDER] [int] NULL," & _
                                              " [DEPT_DSPORDER] [int] NULL," & _
                                              " [WARD_DSPORDER] [int] NULL," & _
                                              " [DOCTOR_DSPORDER] [int] NULL," & _
                                              " [HSP_CNL_DSPORDER] [int] NULL," & _
                                              " [OUT_HSP_CNL_DSPORDER] [int] NULL," & _
                                              " [OUT_HSP_OUTCOME_DSPORDER] [int] NULL," & _
                                              " [MNGSTATUS_DSPORDER] [int] NULL," & _
                                              " [KEEPLCT_DSPORDER] [int] NULL," & _
                                              " [NOTLENDBARIANCE] [nvarchar](6) NULL," & _
                                              " [LASTUPDUSER_CD] [nvarchar](8) NULL," & _
                                              " [LASTUPD_DT] [datetime] NOT NULL," & _
                                              "  CONSTRAINT [PK_MTW_LEND_LIST_IDX] PRIMARY KEY CLUSTERED " & _
                                              " (" & _
                                              " [HOST_NM] ASC," & _
                                              " [PRT_ID] ASC," & _
                                              " [PATIENT_NO] ASC," & _
                                              " [HSP_HISTORY_NO] ASC," & _
                                              " [CH_NO] ASC," & _
                                              " [LENDITEM_CD] ASC" & _
                                              " )WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" & _
                                              " ) ON [PRIMARY]"
    ''' <summary>
    ''' Unlike LORRIRIA_LENDITM and LORRIRIA_LENDPREPARE, LASTUPDUSER_CD is nullable here. The default fills
    ''' it only when an insert leaves the column out; an explicit NULL is stored as NULL.
    ''' </summary>
    Public Shared ReadOnly sql123 As String = "ALTER TABLE [dbo].[MTW_LEND_LIST] ADD  DEFAULT ('ZZZZ') FOR [LASTUPDUSER_CD]"
    ''' <summary>
    ''' LASTUPD_DT is NOT NULL, so an insert must either supply a value or omit the column and take
    ''' getdate().
    ''' </summary>
    Public Shared ReadOnly sql124 As String = "ALTER TABLE [dbo].[MTW_LEND_LIST] ADD  DEFAULT (getdate()) FOR [LASTUPD_DT]"

#End Region

#Region " インデックス "

    ''' <summary>
    ''' 貸出アイテムテーブル
    ''' </summary>
    Public Shared ReadOnly sql125 As String = " CREATE NONCLUSTERED INDEX [LORRIRIA_LENDITMIDX_01] ON [dbo].[LORRIRIA_LENDITM] ( " & _
                                              "	[RECORD_RECEIPT_DT] ASC" & _
                                              " )WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"

    ''' <summary>
    ''' This index on SUMMARY_RECEIPT_DT sits beside LORRIRIA_LENDITMIDX_01 on RECORD_RECEIPT_DT.
    ''' DROP_EXISTING = OFF makes CREATE fail if the name is already in use; here the name is free
    ''' because sql001 dropped the table along with its indexes. Both index statements need the
    ''' table from sql002. Running them after sql005 builds each index once over the loaded rows.
    ''' </summary>
    Public Shared ReadOnly sql126 As String = " CREATE NONCLUSTERED INDEX [LORRIRIA_LENDITMIDX_02] ON [dbo].[LORRIRIA_LENDITM] ( " & _
                                          "	[SUMMARY_RECEIPT_DT] ASC" & _
                                          " )WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"

#End Region


End Class
