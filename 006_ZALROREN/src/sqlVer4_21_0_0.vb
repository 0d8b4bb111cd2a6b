Option Strict On
Option Explicit On

Public Class sqlVer4_21_0_0
    
    '''========================================================================================================
    ''' <summary>
    ''' バージョン登録SQL：XTM_VERSION
    ''' </summary>
    ''' <remarks>version変更</remarks>
    '''========================================================================================================
    Public Shared ReadOnly sqlInsVersion As String = "IF EXISTS (SELECT ID FROM XTM_VERSION ) DELETE FROM XTM_VERSION" _
                                                    & vbCrLf & vbCrLf _
                                                    & "INSERT INTO XTM_VERSION(ID,MEG_VER,MIN_VER,BLD_VER,REV_VER,REMARKS,LASTUPDUSER_CD,LASTUPD_DT) VALUES('1',4,21,0,0,NULL,'" & TELREMEX.clsConst.CST_ADMIN_USER & "','" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "')"
    
    ''' <summary>
    ''' Drops the item master whenever it exists, so running this step again discards every row and
    ''' rebuilds the table from the seeds below. The type 'U' filter matches only a user table.
    ''' Another kind of object with this name is left in place, and the CREATE that follows would
    ''' then fail.
    ''' </summary>
    Public Shared ReadOnly sql001 As String = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[MTM_DPC2014_ITM]') AND type in (N'U')) DROP TABLE [dbo].[MTM_DPC2014_ITM]"

    ''' <summary>
    ''' The primary key is the pair (L_ITM_CD, S_ITM_CD) with IGNORE_DUP_KEY OFF, so inserting a
    ''' pair that already exists raises an error instead of being skipped. LASTUPDUSER_CD is
    ''' nvarchar(8), so the admin user code stamped into every row has to fit in 8 characters.
    ''' ASST_FLG is nvarchar(5), exactly the width of the five-character flags seeded below.
    ''' </summary>
    Public Shared ReadOnly sql002 As String = "CREATE TABLE [dbo].[MTM_DPC2014_ITM]( [L_ITM_CD] [int] NOT NULL," _
                                                  & " [S_ITM_CD] [int] NOT NULL," _
                                                  & " [CONTENT] [nvarchar](50) NULL," _
                                                  & " [ASST_FLG] [nvarchar](5) NULL," _
                                                  & " [LASTUPDUSER_CD] [nvarchar](8) NOT NULL," _
                                                  & " [LASTUPD_DT] [datetime] NOT NULL," _
                                                  & " CONSTRAINT [PK_MTM_DPC2014_ITM_IDX] PRIMARY KEY CLUSTERED" _
                                                  & " ( [L_ITM_CD] ASC," _
                                                  & " [S_ITM_CD] ASC" _
                                           & ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]) ON [PRIMARY]"

    ''' <summary>
    ''' The default constraints are unnamed, so SQL Server generates their names. They are removed
    ''' with the table by the DROP above, which keeps a rerun from colliding with them. The seed
    ''' inserts supply LASTUPDUSER_CD themselves, so this default applies only to rows inserted
    ''' without it.
    ''' </summary>
    Public Shared ReadOnly sql003 As String = "ALTER TABLE [dbo].[MTM_DPC2014_ITM] ADD  DEFAULT ('" & TELREMEX.clsConst.CST_ADMIN_USER & "') FOR [LASTUPDUSER_CD]"
    ''' <summary>
    ''' Must be in place before the seed inserts. They leave out LASTUPD_DT, which is NOT NULL, and
    ''' without this default each of them would fail.
    ''' </summary>
    Public Shared ReadOnly sql004 As String = "ALTER TABLE [dbo].[MTM_DPC2014_ITM] ADD  DEFAULT (getdate()) FOR [LASTUPD_DT]"

    ''' <summary>
    ''' Rebuilds the assist table the same way as the item master: an existing table and all its
    ''' rows are dropped, and only a user table with this name matches.
    ''' </summary>
    Public Shared ReadOnly sql005 As String = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[MTM_DPC2014_ASST]') AND type in (N'U')) DROP TABLE [dbo].[MTM_DPC2014_ASST]"

    ''' <summary>
    ''' Uses the same (L_ITM_CD, S_ITM_CD) key as the item master, but no foreign key links the two
    ''' tables. Nothing in the schema forces an assist row to have a matching item row.
    ''' UPDATED_OBJECT and INPUT_FLG are one character wide.
    ''' </summary>
    Public Shared ReadOnly sql006 As String = "CREATE TABLE [dbo].[MTM_DPC2014_ASST]( [L_ITM_CD] [int] NOT NULL," _
                                        & " [S_ITM_CD] [int] NOT NULL," _
                                        & " [TABLE_FIELD_NM] [nvarchar](20) NULL," _
                                        & " [UPDATED_OBJECT] [nvarchar](1) NULL," _
                                        & " [INPUT_FLG] [nvarchar](1) NULL," _
                                        & " [LASTUPDUSER_CD] [nvarchar](8) NOT NULL," _
                                        & " [LASTUPD_DT] [datetime] NOT NULL," _
                                        & " CONSTRAINT [PK_MTM_DPC2014_ASST_IDX] PRIMARY KEY CLUSTERED" _
                                        & " ( [L_ITM_CD] ASC," _
                                        & " [S_ITM_CD] ASC" _
                                 & ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]) ON [PRIMARY]"

    ''' <summary>
    ''' As with the item table, the seeds give the user code themselves, so this default only covers
    ''' rows inserted without it.
    ''' </summary>
    Public Shared ReadOnly sql007 As String = "ALTER TABLE [dbo].[MTM_DPC2014_ASST] ADD  DEFAULT ('" & TELREMEX.clsConst.CST_ADMIN_USER & "') FOR [LASTUPDUSER_CD]"
    ''' <summary>
    ''' Needed before sql056 onwards, which omit the NOT NULL LASTUPD_DT.
    ''' </summary>
    Public Shared ReadOnly sql008 As String = "ALTER TABLE [dbo].[MTM_DPC2014_ASST] ADD  DEFAULT (getdate()) FOR [LASTUPD_DT]"

    ''' <summary>
    ''' Unlike the two tables, this setting is added only when key '00120' is absent. A rerun
    ''' therefore keeps the existing row and whatever date has been entered since. The date goes
    ''' into SET_VAL as text in yyyy/MM/dd form, not as a date value.
    ''' </summary>
    Public Shared ReadOnly sql009 As String = "IF NOT EXISTS (SELECT * FROM [dbo].[XTM_ENV] WHERE [OPERATING_SET_CD] = '00120')" _
                                            & " INSERT INTO [dbo].[XTM_ENV] (" _
                                            & "[OPERATING_SET_CD],[GRP_CD],[PRD_CD],[GRP2_NM],[SET_NM],[EXPLANATION],[SET_VAL],[INPUT_DIV],[PREOPERATING_SET_CD],[DSPORDER],[DSP_CD],[LASTUPDUSER_CD])" _
                                            & " VALUES ('00120',1,1,'DPC情報','2014年度版の適用開始日（退院日）','0:しない 1:する', '2014/04/01', 5, '',40,'M1039','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Every item row uses L_ITM_CD 6. S_ITM_CD runs from 1 to 39 and then from 46 to 52, giving 46
    ''' rows in all. Each ASST_FLG value is five characters long and is stored exactly as given.
    ''' </summary>
    Public Shared ReadOnly sql010 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,1,'現在の妊娠の有無','01101','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' The statements follow a fixed numbering by code k: the item statement is numbered 9 + k for
    ''' codes 1 to 39 and 3 + k for codes 46 to 52, and the assist statement is numbered 55 + k. For
    ''' example, code 36 is item sql045 and assist sql091, and code 52 is item sql055 and assist
    ''' sql107, so a new code needs a field in both ranges.
    ''' </summary>
    Public Shared ReadOnly sql011 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,2,'出生時体重','01100','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' Shares the flag '01100' with code 2. Across the 46 item seeds the flags are '01101' eighteen
    ''' times, '01000' thirteen times, '01100' eleven times, '01200' twice, and '11001' and '11101'
    ''' once each.
    ''' </summary>
    Public Shared ReadOnly sql012 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,3,'出生時妊娠週数','01100','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' Codes 4 and 5 are the only seeds whose flag, '01200', contains a 2; every other ASST_FLG
    ''' here uses only the digits 0 and 1, so code that reads the flags digit by digit meets a third
    ''' value only on these two rows.
    ''' </summary>
    Public Shared ReadOnly sql013 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,4,'身長','01200','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' LASTUPD_DT is not listed, so each row is stamped by the server's getdate() when its own
    ''' statement runs, and rows seeded in one pass can carry slightly different times.
    ''' </summary>
    Public Shared ReadOnly sql014 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,5,'体重','01200','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' The text mixes full-width characters with ASCII parentheses, an ASCII digit and the
    ''' full-width multiplication sign; it is stored exactly as written, so a query that matches
    ''' CONTENT by text has to use the same characters.
    ''' </summary>
    Public Shared ReadOnly sql015 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,6,'喫煙指数(1日の喫煙本数×喫煙年数)','01100','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' CONTENT for codes 7 and 8 differs only in its first character, and both rows use '01000';
    ''' codes 9 and 10 and codes 48 and 49 pair up the same way.
    ''' </summary>
    Public Shared ReadOnly sql016 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,7,'入院時意識障害がある場合のJCS','01000','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql017 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,8,'退院時意識障害がある場合のJCS','01000','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' CONTENT for codes 9 and 10 ends in a full-width space, which is stored as part of the text.
    ''' </summary>
    Public Shared ReadOnly sql018 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,9,'入院時のADLスコア　','01000','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql019 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,10,'退院時のADLスコア　','01000','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' The separator in this CONTENT is the ideographic comma, not an ASCII comma, which matters to
    ''' any code that splits or matches the text.
    ''' </summary>
    Public Shared ReadOnly sql020 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,11,'がんの初発、再発','01101','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' Codes 12, 13 and 14 share the prefix 'UICC病期分類' and differ only in the letter inside the
    ''' ASCII parentheses. Code 39 in sql048 uses the same prefix but carries '01101' instead of
    ''' '01000'.
    ''' </summary>
    Public Shared ReadOnly sql021 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,12,'UICC病期分類(T)','01000','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql022 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,13,'UICC病期分類(N)','01000','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql023 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,14,'UICC病期分類(M)','01000','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql024 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,15,'癌取り扱い規約に基づくがんのStage分類','01000','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' The words are separated by ASCII spaces, which are kept in the stored text. Code 17 in the
    ''' next statement has the same shape with one more word and the same flag, '01101'.
    ''' </summary>
    Public Shared ReadOnly sql025 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,16,'発症前 Rankin Scale','01101','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql026 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,17,'退院時 modified Rankin Scale','01101','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql027 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,18,'脳卒中の発症時期','01000','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' The hyphen is ASCII, as in the Child-Pugh text of code 24, so a text match needs it in that
    ''' form.
    ''' </summary>
    Public Shared ReadOnly sql028 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,19,'Hugh-Jones分類','01101','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql029 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,20,'心不全のNYHA心機能分類','01101','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' At 29 characters this is the longest CONTENT seeded here, well inside the nvarchar(50)
    ''' column. The colon is ASCII, as it is for code 22 in the next statement.
    ''' </summary>
    Public Shared ReadOnly sql030 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,21,'狭心症、慢性虚血性心疾患における入院時の重症度:CCS分類','01101','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql031 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,22,'急性心筋梗塞における入院時の重症度:Killip分類','01101','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql032 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,23,'肺炎の重症度分類','01000','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql033 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,24,'肝硬変のChild-Pugh分類','01100','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql034 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,25,'急性膵炎の重症度分類','01100','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql035 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,26,'Burn Index','01100','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' The '･' is the half-width katakana middle dot, not the full-width one. Codes 27 and 28 both
    ''' use it and are stored with it unchanged.
    ''' </summary>
    Public Shared ReadOnly sql036 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,27,'その他の重症度分類･名称','01000','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql037 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,28,'その他の重症度分類･分類番号または記号','01000','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql038 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,29,'入院時の妊娠週数','01100','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql039 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,30,'精神保健福祉法における入院形態','01101','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql040 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,31,'精神保健福祉法に基づく隔離日数','01100','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql041 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,32,'精神保健福祉法に基づく身体拘束日数','01100','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql042 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,33,'入院時GAF尺度','01100','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' Code 34 is the last row with '01000'. From code 35 on, every flag ends in 1 except code 38,
    ''' which carries '01100'.
    ''' </summary>
    Public Shared ReadOnly sql043 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,34,'病名付加コード','01000','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql044 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,35,'化学療法の有無','01101','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' '11001' is one of only two flags that begin with 1; the other is '11101' for code 52 in
    ''' sql055. Every other item seed starts with 0.
    ''' </summary>
    Public Shared ReadOnly sql045 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,36,'テモゾロミド(初発の初回治療に限る)の有無','11001','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql046 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,37,'入院周辺の分娩の有無','01101','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql047 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,38,'分娩時出血量','01100','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' Code 39 is the highest code seeded in both tables before the gap, so every code from 1 to 39
    ''' has both an item row and an assist row.
    ''' </summary>
    Public Shared ReadOnly sql048 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,39,'UICC病期分類(版)','01101','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' Item rows resume at 46 here, so no item rows are seeded for codes 40 to 45.
    ''' </summary>
    Public Shared ReadOnly sql049 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,46,'入院前の在宅医療の有無','01101','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' Codes 46 to 51 are six consecutive rows that all carry '01101'; only code 52 after them
    ''' differs.
    ''' </summary>
    Public Shared ReadOnly sql050 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,47,'退院後の在宅医療の有無','01101','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql051 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,48,'入院時の褥瘡の有無','01101','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql052 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,49,'退院時の褥瘡の有無','01101','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql053 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,50,'認知症高齢者の日常生活自立度判定基準','01101','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql054 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,51,'持参薬の使用の有無','01101','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' The last item seed. The item table then holds 46 rows under L_ITM_CD 6 against 52 assist
    ''' rows, and the six assist-only codes are 40 to 45.
    ''' </summary>
    Public Shared ReadOnly sql055 As String = "INSERT INTO [dbo].[MTM_DPC2014_ITM] ([L_ITM_CD],[S_ITM_CD],[CONTENT],[ASST_FLG],[LASTUPDUSER_CD]) VALUES (6,52,'抗リウマチ分子標的薬の初回導入治療の有無','11101','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"

    ''' <summary>
    ''' Seeds one assist row for each code from 1 to 52, 52 rows in all, every one with INPUT_FLG
    ''' '1'. TABLE_FIELD_NM and UPDATED_OBJECT are empty strings rather than NULL, so a filter on IS
    ''' NULL does not match these rows.
    ''' </summary>
    Public Shared ReadOnly sql056 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,1,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' Each assist insert names six columns and leaves only LASTUPD_DT to its default. INPUT_FLG is
    ''' the one-character text '1', so comparisons against it are text comparisons. Apart from
    ''' S_ITM_CD, all 52 assist statements carry the same values.
    ''' </summary>
    Public Shared ReadOnly sql057 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,2,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql058 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,3,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql059 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,4,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql060 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,5,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql061 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,6,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql062 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,7,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql063 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,8,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql064 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,9,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql065 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,10,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql066 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,11,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql067 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,12,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql068 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,13,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql069 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,14,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql070 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,15,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql071 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,16,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql072 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,17,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql073 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,18,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql074 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,19,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql075 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,20,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql076 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,21,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql077 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,22,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql078 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,23,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql079 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,24,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql080 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,25,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql081 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,26,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql082 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,27,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql083 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,28,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql084 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,29,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql085 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,30,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql086 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,31,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' Code 36 has the unusual item flag '11001', yet its assist row is the same as every other
    ''' one, so the assist seeds carry nothing per code beyond the key.
    ''' </summary>
    Public Shared ReadOnly sql087 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,32,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql088 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,33,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql089 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,34,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql090 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,35,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql091 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,36,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql092 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,37,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql093 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,38,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' Code 39 ends the run in which assist statements match item statements one for one. Unlike
    ''' the item seeds, the assist codes carry on at 40 without a gap.
    ''' </summary>
    Public Shared ReadOnly sql094 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,39,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' Codes 40 to 45 start here. They have assist rows but no matching row in MTM_DPC2014_ITM, so
    ''' an inner join from assist to item leaves them out.
    ''' </summary>
    Public Shared ReadOnly sql095 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,40,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql096 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,41,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql097 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,42,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql098 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,43,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql099 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,44,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql100 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,45,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' From code 46 the two tables line up again: each assist row from here to code 52 has an item
    ''' row with the same (L_ITM_CD, S_ITM_CD) key.
    ''' </summary>
    Public Shared ReadOnly sql101 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,46,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql102 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,47,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql103 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,48,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql104 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,49,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql105 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,50,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    Public Shared ReadOnly sql106 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,51,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
    ''' <summary>
    ''' The last statement in the class. After it the assist table holds codes 1 to 52 with no gaps,
    ''' all with INPUT_FLG '1', and the item table holds 46 of those codes.
    ''' </summary>
    Public Shared ReadOnly sql107 As String = "INSERT INTO [dbo].[MTM_DPC2014_ASST] ([L_ITM_CD],[S_ITM_CD],[TABLE_FIELD_NM],[UPDATED_OBJECT],[INPUT_FLG],[LASTUPDUSER_CD]) VALUES (6,52,'','','1','" & TELREMEX.clsConst.CST_ADMIN_USER & "')"
End Class
