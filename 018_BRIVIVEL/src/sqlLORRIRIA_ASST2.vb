''' <summary>
''' Holds only constants for the LORRIRIA_ASST2 table. Each prm constant must equal a placeholder written
''' inside the SQL texts below, and each itm constant must equal a column name in the SELECT list.
''' Callers bind parameters and read columns by these strings, so renaming a column or placeholder
''' means changing the matching constant too. Constants are implicitly shared, so no instance is
''' needed to use them.
''' </summary>
Public Class sqlLORRIRIA_ASST2

    '╔═════════════════════════════════════════╗
    '║   Parameter Names (for VB.NET 2010)     ║
    '╚═════════════════════════════════════════╝
    '<Element Name="パラメータ名">

    Public Const prmPATIENT_NO As String = "@PATIENT_NO"
    ''' <summary>
    ''' Together with PATIENT_NO and CH_NO, this is one of the three values every read and delete
    ''' text below filters on.
    ''' </summary>
    Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"
    ''' <summary>
    ''' Only the one-record read, the one-record delete and the insert contain this placeholder; the
    ''' stay-level read and delete and the patient delete do not. The stay-level read sorts on CH_NO
    ''' descending, so a stay holding change numbers 1, 2 and 3 comes back in the order 3, 2, 1.
    ''' Rows sharing the same CH_NO within a stay have no set order among themselves.
    ''' </summary>
    Public Const prmCH_NO As String = "@CH_NO"
    Public Const prmTEXT1 As String = "@TEXT1"
    Public Const prmTEXT2 As String = "@TEXT2"
    Public Const prmTEXT3 As String = "@TEXT3"
    Public Const prmTEXT4 As String = "@TEXT4"
    Public Const prmTEXT5 As String = "@TEXT5"
    Public Const prmTEXT6 As String = "@TEXT6"
    Public Const prmTEXT7 As String = "@TEXT7"
    Public Const prmTEXT8 As String = "@TEXT8"
    Public Const prmTEXT9 As String = "@TEXT9"
    Public Const prmTEXT10 As String = "@TEXT10"
    Public Const prmTEXT11 As String = "@TEXT11"
    Public Const prmTEXT12 As String = "@TEXT12"
    Public Const prmNUMBER1 As String = "@NUMBER1"
    ''' <summary>
    ''' Each constant includes the leading "@" exactly as the placeholder is written in the SQL
    ''' text, so the string a caller binds under is character for character the text the command
    ''' contains.
    ''' </summary>
    Public Const prmNUMBER2 As String = "@NUMBER2"
    Public Const prmNUMBER3 As String = "@NUMBER3"
    Public Const prmNUMBER4 As String = "@NUMBER4"
    Public Const prmNUMBER5 As String = "@NUMBER5"
    Public Const prmNUMBER6 As String = "@NUMBER6"
    Public Const prmNUMBER7 As String = "@NUMBER7"
    Public Const prmNUMBER8 As String = "@NUMBER8"
    Public Const prmNUMBER9 As String = "@NUMBER9"
    Public Const prmNUMBER10 As String = "@NUMBER10"
    Public Const prmNUMBER11 As String = "@NUMBER11"
    Public Const prmNUMBER12 As String = "@NUMBER12"
    Public Const prmDATE1 As String = "@DATE1"
    Public Const prmDATE2 As String = "@DATE2"
    Public Const prmDATE3 As String = "@DATE3"
    Public Const prmDATE4 As String = "@DATE4"
    Public Const prmDATE5 As String = "@DATE5"
    Public Const prmDATE6 As String = "@DATE6"
    Public Const prmDATE7 As String = "@DATE7"
    Public Const prmDATE8 As String = "@DATE8"
    Public Const prmDATE9 As String = "@DATE9"
    Public Const prmDATE10 As String = "@DATE10"
    Public Const prmDATE11 As String = "@DATE11"
    Public Const prmDATE12 As String = "@DATE12"
    Public Const prmCOMBO1 As String = "@COMBO1"
    Public Const prmCOMBO2 As String = "@COMBO2"
    Public Const prmCOMBO3 As String = "@COMBO3"
    Public Const prmCOMBO4 As String = "@COMBO4"
    Public Const prmCOMBO5 As String = "@COMBO5"
    Public Const prmCOMBO6 As String = "@COMBO6"
    Public Const prmCOMBO7 As String = "@COMBO7"
    Public Const prmCOMBO8 As String = "@COMBO8"
    Public Const prmCOMBO9 As String = "@COMBO9"
    Public Const prmCOMBO10 As String = "@COMBO10"
    Public Const prmCOMBO11 As String = "@COMBO11"
    Public Const prmCOMBO12 As String = "@COMBO12"
    ''' <summary>
    ''' The second block of fields starts here and runs TEXT13 to TEXT30, NUMBER13 to NUMBER30 and
    ''' COMBO13 to COMBO36. There is no DATE13 or later, so the table carries 12 dates but 30 texts,
    ''' 30 numbers and 36 combos.
    ''' </summary>
    Public Const prmTEXT13 As String = "@TEXT13"
    Public Const prmTEXT14 As String = "@TEXT14"
    Public Const prmTEXT15 As String = "@TEXT15"
    Public Const prmTEXT16 As String = "@TEXT16"
    Public Const prmTEXT17 As String = "@TEXT17"
    Public Const prmTEXT18 As String = "@TEXT18"
    Public Const prmTEXT19 As String = "@TEXT19"
    Public Const prmTEXT20 As String = "@TEXT20"
    Public Const prmTEXT21 As String = "@TEXT21"
    Public Const prmTEXT22 As String = "@TEXT22"
    Public Const prmTEXT23 As String = "@TEXT23"
    Public Const prmTEXT24 As String = "@TEXT24"
    Public Const prmTEXT25 As String = "@TEXT25"
    Public Const prmTEXT26 As String = "@TEXT26"
    Public Const prmTEXT27 As String = "@TEXT27"
    Public Const prmTEXT28 As String = "@TEXT28"
    Public Const prmTEXT29 As String = "@TEXT29"
    Public Const prmTEXT30 As String = "@TEXT30"
    Public Const prmNUMBER13 As String = "@NUMBER13"
    Public Const prmNUMBER14 As String = "@NUMBER14"
    Public Const prmNUMBER15 As String = "@NUMBER15"
    Public Const prmNUMBER16 As String = "@NUMBER16"
    Public Const prmNUMBER17 As String = "@NUMBER17"
    Public Const prmNUMBER18 As String = "@NUMBER18"
    Public Const prmNUMBER19 As String = "@NUMBER19"
    Public Const prmNUMBER20 As String = "@NUMBER20"
    Public Const prmNUMBER21 As String = "@NUMBER21"
    Public Const prmNUMBER22 As String = "@NUMBER22"
    Public Const prmNUMBER23 As String = "@NUMBER23"
    Public Const prmNUMBER24 As String = "@NUMBER24"
    Public Const prmNUMBER25 As String = "@NUMBER25"
    Public Const prmNUMBER26 As String = "@NUMBER26"
    Public Const prmNUMBER27 As String = "@NUMBER27"
    Public Const prmNUMBER28 As String = "@NUMBER28"
    Public Const prmNUMBER29 As String = "@NUMBER29"
    Public Const prmNUMBER30 As String = "@NUMBER30"
    ''' <summary>
    ''' The combo fields run to 36, further than the 30 of the text and number fields, so a loop
    ''' over field numbers cannot use one upper bound for all kinds.
    ''' </summary>
    Public Const prmCOMBO13 As String = "@COMBO13"
    Public Const prmCOMBO14 As String = "@COMBO14"
    Public Const prmCOMBO15 As String = "@COMBO15"
    Public Const prmCOMBO16 As String = "@COMBO16"
    Public Const prmCOMBO17 As String = "@COMBO17"
    Public Const prmCOMBO18 As String = "@COMBO18"
    Public Const prmCOMBO19 As String = "@COMBO19"
    Public Const prmCOMBO20 As String = "@COMBO20"
    Public Const prmCOMBO21 As String = "@COMBO21"
    Public Const prmCOMBO22 As String = "@COMBO22"
    Public Const prmCOMBO23 As String = "@COMBO23"
    Public Const prmCOMBO24 As String = "@COMBO24"
    Public Const prmCOMBO25 As String = "@COMBO25"
    Public Const prmCOMBO26 As String = "@COMBO26"
    Public Const prmCOMBO27 As String = "@COMBO27"
    Public Const prmCOMBO28 As String = "@COMBO28"
    Public Const prmCOMBO29 As String = "@COMBO29"
    Public Const prmCOMBO30 As String = "@COMBO30"
    Public Const prmCOMBO31 As String = "@COMBO31"
    Public Const prmCOMBO32 As String = "@COMBO32"
    Public Const prmCOMBO33 As String = "@COMBO33"
    Public Const prmCOMBO34 As String = "@COMBO34"
    Public Const prmCOMBO35 As String = "@COMBO35"
    Public Const prmCOMBO36 As String = "@COMBO36"
    ''' <summary>
    ''' The two audit parameters come last, matching their position in the INSERT column list and
    ''' the SELECT list.
    ''' </summary>
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"
    '<Element Name="アイテム名">

    Public Const itmPATIENT_NO As String = "PATIENT_NO"
    Public Const itmHSP_HISTORY_NO As String = "HSP_HISTORY_NO"
    ''' <summary>
    ''' CH_NO has ordinal 2. Because the stay-level read sorts on it descending, the CH_NO of the
    ''' first row returned is the highest stored for that stay. The three delete texts narrow step
    ''' by step: for a patient with stays 1 and 2, where stay 1 has change numbers 1 and 2, the
    ''' one-record delete with CH_NO 2 removes one row, the stay delete for stay 1 removes both, and
    ''' the patient delete removes every row.
    ''' </summary>
    Public Const itmCH_NO As String = "CH_NO"
    ''' <summary>
    ''' The SELECT list and the insert column list share one order, so every column's zero-based
    ''' ordinal is its insert position minus one: TEXT1 is at insert position 4 and ordinal 3. This
    ''' matters to a caller reading by ordinal rather than by these names.
    ''' </summary>
    Public Const itmTEXT1 As String = "TEXT1"
    ''' <summary>
    ''' The names carry no zero padding, so building "TEXT" &amp; n for n = 2 gives "TEXT2", the
    ''' exact string here and not "TEXT02". First-block text names run from TEXT1 to TEXT12, and the
    ''' second block picks up at TEXT13.
    ''' </summary>
    Public Const itmTEXT2 As String = "TEXT2"
    Public Const itmTEXT3 As String = "TEXT3"
    Public Const itmTEXT4 As String = "TEXT4"
    Public Const itmTEXT5 As String = "TEXT5"
    Public Const itmTEXT6 As String = "TEXT6"
    Public Const itmTEXT7 As String = "TEXT7"
    Public Const itmTEXT8 As String = "TEXT8"
    Public Const itmTEXT9 As String = "TEXT9"
    Public Const itmTEXT10 As String = "TEXT10"
    Public Const itmTEXT11 As String = "TEXT11"
    ''' <summary>
    ''' TEXT12 has ordinal 14 and is the last text column of the first block.
    ''' </summary>
    Public Const itmTEXT12 As String = "TEXT12"
    ''' <summary>
    ''' NUMBER1 has ordinal 15, directly after TEXT12, and NUMBER12 ends the first-block numbers at
    ''' ordinal 26.
    ''' </summary>
    Public Const itmNUMBER1 As String = "NUMBER1"
    Public Const itmNUMBER2 As String = "NUMBER2"
    Public Const itmNUMBER3 As String = "NUMBER3"
    Public Const itmNUMBER4 As String = "NUMBER4"
    Public Const itmNUMBER5 As String = "NUMBER5"
    Public Const itmNUMBER6 As String = "NUMBER6"
    Public Const itmNUMBER7 As String = "NUMBER7"
    Public Const itmNUMBER8 As String = "NUMBER8"
    Public Const itmNUMBER9 As String = "NUMBER9"
    Public Const itmNUMBER10 As String = "NUMBER10"
    Public Const itmNUMBER11 As String = "NUMBER11"
    Public Const itmNUMBER12 As String = "NUMBER12"
    ''' <summary>
    ''' DATE1 has ordinal 27 and DATE12 ordinal 38; these twelve are the only date columns the
    ''' SELECT reads.
    ''' </summary>
    Public Const itmDATE1 As String = "DATE1"
    Public Const itmDATE2 As String = "DATE2"
    Public Const itmDATE3 As String = "DATE3"
    Public Const itmDATE4 As String = "DATE4"
    Public Const itmDATE5 As String = "DATE5"
    Public Const itmDATE6 As String = "DATE6"
    Public Const itmDATE7 As String = "DATE7"
    Public Const itmDATE8 As String = "DATE8"
    Public Const itmDATE9 As String = "DATE9"
    Public Const itmDATE10 As String = "DATE10"
    Public Const itmDATE11 As String = "DATE11"
    Public Const itmDATE12 As String = "DATE12"
    ''' <summary>
    ''' COMBO1 has ordinal 39; COMBO12 below, at 50, is the last column of the first block.
    ''' </summary>
    Public Const itmCOMBO1 As String = "COMBO1"
    Public Const itmCOMBO2 As String = "COMBO2"
    Public Const itmCOMBO3 As String = "COMBO3"
    Public Const itmCOMBO4 As String = "COMBO4"
    Public Const itmCOMBO5 As String = "COMBO5"
    Public Const itmCOMBO6 As String = "COMBO6"
    Public Const itmCOMBO7 As String = "COMBO7"
    Public Const itmCOMBO8 As String = "COMBO8"
    Public Const itmCOMBO9 As String = "COMBO9"
    Public Const itmCOMBO10 As String = "COMBO10"
    Public Const itmCOMBO11 As String = "COMBO11"
    Public Const itmCOMBO12 As String = "COMBO12"
    ''' <summary>
    ''' TEXT13 has ordinal 51, directly after COMBO12, so reading columns in order crosses from the
    ''' first block into the second here, with the kind switching from combo back to text.
    ''' </summary>
    Public Const itmTEXT13 As String = "TEXT13"
    Public Const itmTEXT14 As String = "TEXT14"
    Public Const itmTEXT15 As String = "TEXT15"
    Public Const itmTEXT16 As String = "TEXT16"
    Public Const itmTEXT17 As String = "TEXT17"
    Public Const itmTEXT18 As String = "TEXT18"
    Public Const itmTEXT19 As String = "TEXT19"
    Public Const itmTEXT20 As String = "TEXT20"
    Public Const itmTEXT21 As String = "TEXT21"
    Public Const itmTEXT22 As String = "TEXT22"
    Public Const itmTEXT23 As String = "TEXT23"
    Public Const itmTEXT24 As String = "TEXT24"
    Public Const itmTEXT25 As String = "TEXT25"
    Public Const itmTEXT26 As String = "TEXT26"
    Public Const itmTEXT27 As String = "TEXT27"
    Public Const itmTEXT28 As String = "TEXT28"
    Public Const itmTEXT29 As String = "TEXT29"
    Public Const itmTEXT30 As String = "TEXT30"
    ''' <summary>
    ''' NUMBER13 has ordinal 69, after TEXT30 at 68; NUMBER30 ends the numbers at 86.
    ''' </summary>
    Public Const itmNUMBER13 As String = "NUMBER13"
    Public Const itmNUMBER14 As String = "NUMBER14"
    Public Const itmNUMBER15 As String = "NUMBER15"
    Public Const itmNUMBER16 As String = "NUMBER16"
    Public Const itmNUMBER17 As String = "NUMBER17"
    Public Const itmNUMBER18 As String = "NUMBER18"
    Public Const itmNUMBER19 As String = "NUMBER19"
    Public Const itmNUMBER20 As String = "NUMBER20"
    Public Const itmNUMBER21 As String = "NUMBER21"
    Public Const itmNUMBER22 As String = "NUMBER22"
    Public Const itmNUMBER23 As String = "NUMBER23"
    Public Const itmNUMBER24 As String = "NUMBER24"
    Public Const itmNUMBER25 As String = "NUMBER25"
    Public Const itmNUMBER26 As String = "NUMBER26"
    Public Const itmNUMBER27 As String = "NUMBER27"
    Public Const itmNUMBER28 As String = "NUMBER28"
    Public Const itmNUMBER29 As String = "NUMBER29"
    Public Const itmNUMBER30 As String = "NUMBER30"
    ''' <summary>
    ''' COMBO13 has ordinal 87 and COMBO36 ordinal 110; the combo names keep going past 30, where
    ''' the text and number names stop.
    ''' </summary>
    Public Const itmCOMBO13 As String = "COMBO13"
    Public Const itmCOMBO14 As String = "COMBO14"
    Public Const itmCOMBO15 As String = "COMBO15"
    Public Const itmCOMBO16 As String = "COMBO16"
    Public Const itmCOMBO17 As String = "COMBO17"
    Public Const itmCOMBO18 As String = "COMBO18"
    Public Const itmCOMBO19 As String = "COMBO19"
    Public Const itmCOMBO20 As String = "COMBO20"
    Public Const itmCOMBO21 As String = "COMBO21"
    Public Const itmCOMBO22 As String = "COMBO22"
    Public Const itmCOMBO23 As String = "COMBO23"
    Public Const itmCOMBO24 As String = "COMBO24"
    Public Const itmCOMBO25 As String = "COMBO25"
    Public Const itmCOMBO26 As String = "COMBO26"
    Public Const itmCOMBO27 As String = "COMBO27"
    Public Const itmCOMBO28 As String = "COMBO28"
    Public Const itmCOMBO29 As String = "COMBO29"
    Public Const itmCOMBO30 As String = "COMBO30"
    Public Const itmCOMBO31 As String = "COMBO31"
    Public Const itmCOMBO32 As String = "COMBO32"
    Public Const itmCOMBO33 As String = "COMBO33"
    Public Const itmCOMBO34 As String = "COMBO34"
    Public Const itmCOMBO35 As String = "COMBO35"
    ''' <summary>
    ''' COMBO36 at ordinal 110 is the last field column; the two audit columns follow at ordinals
    ''' 111 and 112.
    ''' </summary>
    Public Const itmCOMBO36 As String = "COMBO36"
    ''' <summary>
    ''' The audit columns are read back like any other field, so a caller can compare LASTUPD_DT
    ''' with the value it loaded earlier.
    ''' </summary>
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
    ''' <summary>
    ''' LASTUPD_DT has ordinal 112 and is the last SELECT column. Its element in the SELECT text is
    ''' written "LASTUPD_DT " with a trailing space and no comma, which keeps the FROM clause from
    ''' running into it; a column appended after it needs a comma added there and the space kept.
    ''' </summary>
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"
    '</Element>

    '╔═════════════════════════════════════════╗
    '║   SQL Statement Texts (for VB.NET 2010) ║
    '╚═════════════════════════════════════════╝

    Private Const sqlSelect_Asst2 As String = "SELECT " _
                    & "PATIENT_NO, " _
                    & "HSP_HISTORY_NO, " _
                    & "CH_NO, " _
                    & "TEXT1, " _
                    & "TEXT2, " _
                    & "TEXT3, " _
                    & "TEXT4, " _
                    & "TEXT5, " _
                    & "TEXT6, " _
                    & "TEXT7, " _
                    & "TEXT8, " _
                    & "TEXT9, " _
                    & "TEXT10, " _
                    & "TEXT11, " _
                    & "TEXT12, " _
                    & "NUMBER1, " _
                    & "NUMBER2, " _
                    & "NUMBER3, " _
                    & "NUMBER4, " _
                    & "NUMBER5, " _
                    & "NUMBER6, " _
                    & "NUMBER7, " _
                    & "NUMBER8, " _
                    & "NUMBER9, " _
                    & "NUMBER10, " _
                    & "NUMBER11, " _
                    & "NUMBER12, " _
                    & "DATE1, " _
                    & "DATE2, " _
                    & "DATE3, " _
                    & "DATE4, " _
                    & "DATE5, " _
                    & "DATE6, " _
                    & "DATE7, " _
                    & "DATE8, " _
                    & "DATE9, " _
                    & "DATE10, " _
                    & "DATE11, " _
                    & "DATE12, " _
                    & "COMBO1, " _
                    & "COMBO2, " _
                    & "COMBO3, " _
                    & "COMBO4, " _
                    & "COMBO5, " _
                    & "COMBO6, " _
                    & "COMBO7, " _
                    & "COMBO8, " _
                    & "COMBO9, " _
                    & "COMBO10, " _
                    & "COMBO11, " _
                    & "COMBO12, " _
                    & "TEXT13, " _
                    & "TEXT14, " _
                    & "TEXT15, " _
                    & "TEXT16, " _
                    & "TEXT17, " _
                    & "TEXT18, " _
                    & "TEXT19, " _
                    & "TEXT20, " _
                    & "TEXT21, " _
                    & "TEXT22, " _
                    & "TEXT23, " _
                    & "TEXT24, " _
                    & "TEXT25, " _
                    & "TEXT26, " _
                    & "TEXT27, " _
                    & "TEXT28, " _
                    & "TEXT29, " _
                    & "TEXT30, " _
                    & "NUMBER13, " _
                    & "NUMBER14, " _
                    & "NUMBER15, " _
                    & "NUMBER16, " _
                    & "NUMBER17, " _
                    & "NUMBER18, " _
                    & "NUMBER19, " _
                    & "NUMBER20, " _
                    & "NUMBER21, " _
                    & "NUMBER22, " _
                    & "NUMBER23, " _
                    & "NUMBER24, " _
                    & "NUMBER25, " _
                    & "NUMBER26, " _
                    & "NUMBER27, " _
                    & "NUMBER28, " _
                    & "NUMBER29, " _
                    & "NUMBER30, " _
                    & "COMBO13, " _
                    & "COMBO14, " _
                    & "COMBO15, " _
                    & "COMBO16, " _
                    & "COMBO17, " _
                    & "COMBO18, " _
                    & "COMBO19, " _
                    & "COMBO20, " _
                    & "COMBO21, " _
                    & "COMBO22, " _
                    & "COMBO23, " _
                    & "COMBO24, " _
                    & "COMBO25, " _
                    & "COMBO26, " _
                    & "COMBO27, " _
                    & "COMBO28, " _
                    & "COMBO29, " _
                    & "COMBO30, " _
                    & "COMBO31, " _
                    & "COMBO32, " _
                    & "COMBO33, " _
                    & "COMBO34, " _
                    & "COMBO35, " _
                    & "COMBO36, " _
                    & "LASTUPDUSER_CD, " _
                    & "LASTUPD_DT " _
                & "FROM LORRIRIA_ASST2"


    ''' <summary>
    ''' The WHERE text starts with a space because the shared SELECT text ends directly with the
    ''' table name; without it the table name would run into WHERE. This returns every change number
    ''' for one patient and stay, highest CH_NO first, so the first row is the latest change. It
    ''' returns zero rows when the stay has none.
    ''' </summary>
    Public Const sqlSelAsst2_Hsp As String = sqlSelect_Asst2 & _
            " WHERE PATIENT_NO = @PATIENT_NO AND " _
               & "HSP_HISTORY_NO = @HSP_HISTORY_NO " _
            & "ORDER BY " _
               & "CH_NO DESC"


    ''' <summary>
    ''' Filters on all three key parts. Callers expecting one row must still handle zero rows when
    ''' no record with that change number exists.
    ''' </summary>
    Public Const sqlSelAsst2_OneRec As String = sqlSelect_Asst2 & _
             " WHERE PATIENT_NO = @PATIENT_NO AND " _
                & "HSP_HISTORY_NO = @HSP_HISTORY_NO AND " _
                & "CH_NO = @CH_NO"

    ''' <summary>
    ''' Removes every row of the patient across all stays and change numbers; only PATIENT_NO needs
    ''' to be bound.
    ''' </summary>
    Public Const sqlDelAsst2_Patient As String = _
            "DELETE FROM LORRIRIA_ASST2 WHERE PATIENT_NO = @PATIENT_NO"

    ''' <summary>
    ''' Removes all change numbers of one stay, keeping the other stays of the same patient.
    ''' </summary>
    Public Const sqlDelAsst2_Hsp As String = _
       "DELETE FROM LORRIRIA_ASST2 WHERE PATIENT_NO = @PATIENT_NO AND " _
           & "HSP_HISTORY_NO = @HSP_HISTORY_NO"

    ''' <summary>
    ''' Removes only the rows matching patient, stay and change number; other change numbers of the
    ''' same stay are left in place.
    ''' </summary>
    Public Const sqlDelAsst2_OneRec As String = _
       "DELETE FROM LORRIRIA_ASST2 WHERE PATIENT_NO = @PATIENT_NO AND " _
           & "HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO"

    ''' <summary>
    ''' The column list and the VALUES list are matched by position, not by name, so both must keep
    ''' the same order and count. That count is 3 key columns, 48 first-block fields, 60
    ''' second-block fields and 2 audit columns, 113 in all. Adding a column means adding it to the
    ''' SELECT text, to both lists here, and to the prm and itm constants. Every placeholder here
    ''' needs a matching parameter on the command.
    ''' </summary>
    Public Const sqlInsAsst2_OneRec As String = _
      "INSERT INTO LORRIRIA_ASST2 ( " _
               & "PATIENT_NO, " _
               & "HSP_HISTORY_NO, " _
               & "CH_NO, " _
               & "TEXT1, " _
               & "TEXT2, " _
               & "TEXT3, " _
               & "TEXT4, " _
               & "TEXT5, " _
               & "TEXT6, " _
               & "TEXT7, " _
               & "TEXT8, " _
               & "TEXT9, " _
               & "TEXT10, " _
               & "TEXT11, " _
               & "TEXT12, " _
               & "NUMBER1, " _
               & "NUMBER2, " _
               & "NUMBER3, " _
               & "NUMBER4, " _
               & "NUMBER5, " _
               & "NUMBER6, " _
               & "NUMBER7, " _
               & "NUMBER8, " _
               & "NUMBER9, " _
               & "NUMBER10, " _
               & "NUMBER11, " _
               & "NUMBER12, " _
               & "DATE1, " _
               & "DATE2, " _
               & "DATE3, " _
               & "DATE4, " _
               & "DATE5, " _
               & "DATE6, " _
               & "DATE7, " _
               & "DATE8, " _
               & "DATE9, " _
               & "DATE10, " _
               & "DATE11, " _
               & "DATE12, " _
               & "COMBO1, " _
               & "COMBO2, " _
               & "COMBO3, " _
               & "COMBO4, " _
               & "COMBO5, " _
               & "COMBO6, " _
               & "COMBO7, " _
               & "COMBO8, " _
               & "COMBO9, " _
               & "COMBO10, " _
               & "COMBO11, " _
               & "COMBO12, " _
               & "TEXT13, " _
               & "TEXT14, " _
               & "TEXT15, " _
               & "TEXT16, " _
               & "TEXT17, " _
               & "TEXT18, " _
               & "TEXT19, " _
               & "TEXT20, " _
               & "TEXT21, " _
               & "TEXT22, " _
               & "TEXT23, " _
               & "TEXT24, " _
               & "TEXT25, " _
               & "TEXT26, " _
               & "TEXT27, " _
               & "TEXT28, " _
               & "TEXT29, " _
               & "TEXT30, " _
               & "NUMBER13, " _
               & "NUMBER14, " _
               & "NUMBER15, " _
               & "NUMBER16, " _
               & "NUMBER17, " _
               & "NUMBER18, " _
               & "NUMBER19, " _
               & "NUMBER20, " _
               & "NUMBER21, " _
               & "NUMBER22, " _
               & "NUMBER23, " _
               & "NUMBER24, " _
               & "NUMBER25, " _
               & "NUMBER26, " _
               & "NUMBER27, " _
               & "NUMBER28, " _
               & "NUMBER29, " _
               & "NUMBER30, " _
               & "COMBO13, " _
               & "COMBO14, " _
               & "COMBO15, " _
               & "COMBO16, " _
               & "COMBO17, " _
               & "COMBO18, " _
               & "COMBO19, " _
               & "COMBO20, " _
               & "COMBO21, " _
               & "COMBO22, " _
               & "COMBO23, " _
               & "COMBO24, " _
               & "COMBO25, " _
               & "COMBO26, " _
               & "COMBO27, " _
               & "COMBO28, " _
               & "COMBO29, " _
               & "COMBO30, " _
               & "COMBO31, " _
               & "COMBO32, " _
               & "COMBO33, " _
               & "COMBO34, " _
               & "COMBO35, " _
               & "COMBO36, " _
               & "LASTUPDUSER_CD, " _
               & "LASTUPD_DT) " _
       & "VALUES (" _
                & "@PATIENT_NO," _
                & "@HSP_HISTORY_NO," _
                & "@CH_NO," _
                & "@TEXT1," _
                & "@TEXT2," _
                & "@TEXT3," _
                & "@TEXT4," _
                & "@TEXT5," _
                & "@TEXT6," _
                & "@TEXT7," _
                & "@TEXT8," _
                & "@TEXT9," _
                & "@TEXT10," _
                & "@TEXT11," _
                & "@TEXT12," _
                & "@NUMBER1," _
                & "@NUMBER2," _
                & "@NUMBER3," _
                & "@NUMBER4," _
                & "@NUMBER5," _
                & "@NUMBER6," _
                & "@NUMBER7," _
                & "@NUMBER8," _
                & "@NUMBER9," _
                & "@NUMBER10," _
                & "@NUMBER11," _
                & "@NUMBER12," _
                & "@DATE1," _
                & "@DATE2," _
                & "@DATE3," _
                & "@DATE4," _
                & "@DATE5," _
                & "@DATE6," _
                & "@DATE7," _
                & "@DATE8," _
                & "@DATE9," _
                & "@DATE10," _
                & "@DATE11," _
                & "@DATE12," _
                & "@COMBO1," _
                & "@COMBO2," _
                & "@COMBO3," _
                & "@COMBO4," _
                & "@COMBO5," _
                & "@COMBO6," _
                & "@COMBO7," _
                & "@COMBO8," _
                & "@COMBO9," _
                & "@COMBO10," _
                & "@COMBO11," _
                & "@COMBO12," _
                & "@TEXT13," _
                & "@TEXT14," _
                & "@TEXT15," _
                & "@TEXT16," _
                & "@TEXT17," _
                & "@TEXT18," _
                & "@TEXT19," _
                & "@TEXT20," _
                & "@TEXT21," _
                & "@TEXT22," _
                & "@TEXT23," _
                & "@TEXT24," _
                & "@TEXT25," _
                & "@TEXT26," _
                & "@TEXT27," _
                & "@TEXT28," _
                & "@TEXT29," _
                & "@TEXT30," _
                & "@NUMBER13," _
                & "@NUMBER14," _
                & "@NUMBER15," _
                & "@NUMBER16," _
                & "@NUMBER17," _
                & "@NUMBER18," _
                & "@NUMBER19," _
                & "@NUMBER20," _
                & "@NUMBER21," _
                & "@NUMBER22," _
                & "@NUMBER23," _
                & "@NUMBER24," _
                & "@NUMBER25," _
                & "@NUMBER26," _
                & "@NUMBER27," _
                & "@NUMBER28," _
                & "@NUMBER29," _
                & "@NUMBER30," _
                & "@COMBO13," _
                & "@COMBO14," _
                & "@COMBO15," _
                & "@COMBO16," _
                & "@COMBO17," _
                & "@COMBO18," _
                & "@COMBO19," _
                & "@COMBO20," _
                & "@COMBO21," _
                & "@COMBO22," _
                & "@COMBO23," _
                & "@COMBO24," _
                & "@COMBO25," _
                & "@COMBO26," _
                & "@COMBO27," _
                & "@COMBO28," _
                & "@COMBO29," _
                & "@COMBO30," _
                & "@COMBO31," _
                & "@COMBO32," _
                & "@COMBO33," _
                & "@COMBO34," _
                & "@COMBO35," _
                & "@COMBO36," _
                & "@LASTUPDUSER_CD," _
                & "@LASTUPD_DT)"

    ''' <summary>
    ''' The class has no instance state. Creating an instance is not needed to reach the constants.
    ''' </summary>
    Public Sub New()

    End Sub
End Class
