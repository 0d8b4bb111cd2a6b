Option Strict Off
Imports System.Data.OleDb
Imports TELREMEX
Imports XCM.clsModuleController
Imports XCM.clsRegExp
Imports XCM.clsStrEx

Partial Public Class clsRALMEVO_BT4HSK
    Inherits clsRALMEVO_BT4

#Region "定数型"
    ''' <summary>
    ''' These values are not referenced in the methods here; keep each distinct, since a Select or
    ''' comparison on them cannot tell two equal members apart.
    ''' </summary>
    Private Enum ENUM_CSV_CNT
        ''' <summary>
        ''' V323 holds 55, the smallest of the three values, so ordering the members by value puts
        ''' it first, ahead of V4 and then V3.
        ''' </summary>
        V323 = 55
        ''' <summary>
        ''' V3 is 116 and V4 is 115, only one apart, so changing either by one would make the pair
        ''' equal.
        ''' </summary>
        V3 = 116
        ''' <summary>
        ''' V4 is declared last but has a smaller value than V3, so declaration order and value
        ''' order differ. [Enum].GetValues returns them sorted by value: 55, 115, 116.
        ''' </summary>
        V4 = 115
    End Enum
#End Region

#Region "定数定義"

#End Region
#Region "独自関数"
    ''' <summary>
    ''' Writes one imported record to MTT_IMP_LOG_ASST, with its error flag, error code and message.
    ''' One call is one INSERT, and the SQL, parameter types and values are rebuilt on pDb every
    ''' time.
    ''' </summary>
    Private Sub setSqlParam_MTT_IMP_LOG(pDb As TELREMEX.clsDB, cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_ASST)
        ' Debug trace only; it does not affect what is written.
        Call clsSysMst.logEx(clsSysMst.logLevel.DBG,
                        "RALMEVO", Me.GetType.Name,
                        System.Reflection.MethodBase.GetCurrentMethod().Name,
                        "システム連携", "管理物連携", "【管理物】ログ登録 Start")
        ' The Try covers building the statement, declaring and filling the parameters, and
        ' executing. The debug log call above sits outside it, so an exception from logging also
        ' reaches the caller, but it does not pass through the Catch.
        Try
            ' The column list and the VALUES list must keep the same count and order. Adding a
            ' column means adding it to both lists, plus one setParam line and one setVal line
            ' under the same parameter name.
            pDb.setSQL(" INSERT INTO MTT_IMP_LOG_ASST(" &
            " REG_DT," &
            "SERIAL_NO," &
            "ERR_FLG," &
            "DATA_TYPE," &
            "PATIENT_NO," &
            "DEPT_CD," &
            "HSP_DT," &
            "TEXT1," &
            "TEXT2," &
            "TEXT3," &
            "TEXT4," &
            "TEXT5," &
            "TEXT6," &
            "TEXT7," &
            "TEXT8," &
            "TEXT9," &
            "TEXT10," &
            "TEXT11," &
            "TEXT12," &
            "TEXT13," &
            "TEXT14," &
            "TEXT15," &
            "TEXT16," &
            "TEXT17," &
            "TEXT18," &
            "TEXT19," &
            "TEXT20," &
            "TEXT21," &
            "TEXT22," &
            "TEXT23," &
            "TEXT24," &
            "TEXT25," &
            "TEXT26," &
            "TEXT27," &
            "TEXT28," &
            "TEXT29," &
            "TEXT30," &
            "NUMBER1," &
            "NUMBER2," &
            "NUMBER3," &
            "NUMBER4," &
            "NUMBER5," &
            "NUMBER6," &
            "NUMBER7," &
            "NUMBER8," &
            "NUMBER9," &
            "NUMBER10," &
            "NUMBER11," &
            "NUMBER12," &
            "NUMBER13," &
            "NUMBER14," &
            "NUMBER15," &
            "NUMBER16," &
            "NUMBER17," &
            "NUMBER18," &
            "NUMBER19," &
            "NUMBER20," &
            "NUMBER21," &
            "NUMBER22," &
            "NUMBER23," &
            "NUMBER24," &
            "NUMBER25," &
            "NUMBER26," &
            "NUMBER27," &
            "NUMBER28," &
            "NUMBER29," &
            "NUMBER30," &
            "DATE1," &
            "DATE2," &
            "DATE3," &
            "DATE4," &
            "DATE5," &
            "DATE6," &
            "DATE7," &
            "DATE8," &
            "DATE9," &
            "DATE10," &
            "DATE11," &
            "DATE12," &
            "COMBO1," &
            "COMBO2," &
            "COMBO3," &
            "COMBO4," &
            "COMBO5," &
            "COMBO6," &
            "COMBO7," &
            "COMBO8," &
            "COMBO9," &
            "COMBO10," &
            "COMBO11," &
            "COMBO12," &
            "COMBO13," &
            "COMBO14," &
            "COMBO15," &
            "COMBO16," &
            "COMBO17," &
            "COMBO18," &
            "COMBO19," &
            "COMBO20," &
            "COMBO21," &
            "COMBO22," &
            "COMBO23," &
            "COMBO24," &
            "COMBO25," &
            "COMBO26," &
            "COMBO27," &
            "COMBO28," &
            "COMBO29," &
            "COMBO30," &
            "COMBO31," &
            "COMBO32," &
            "COMBO33," &
            "COMBO34," &
            "COMBO35," &
            "COMBO36," &
            "ASST1_INFO," &
            "ASST1_INFO2," &
            "SPARE01," &
            "SPARE02," &
            "MODULE_CD," &
            "ERR_CD," &
            "MESSAGE," &
            "LASTUPDUSER_CD," &
            "LASTUPD_DT) " &
            "VALUES(" &
            " @REG_DT," &
            "@SERIAL_NO," &
            "@ERR_FLG," &
            "@DATA_TYPE," &
            "@PATIENT_NO," &
            "@DEPT_CD," &
            "@HSP_DT," &
            "@TEXT1," &
            "@TEXT2," &
            "@TEXT3," &
            "@TEXT4," &
            "@TEXT5," &
            "@TEXT6," &
            "@TEXT7," &
            "@TEXT8," &
            "@TEXT9," &
            "@TEXT10," &
            "@TEXT11," &
            "@TEXT12," &
            "@TEXT13," &
            "@TEXT14," &
            "@TEXT15," &
            "@TEXT16," &
            "@TEXT17," &
            "@TEXT18," &
            "@TEXT19," &
            "@TEXT20," &
            "@TEXT21," &
            "@TEXT22," &
            "@TEXT23," &
            "@TEXT24," &
            "@TEXT25," &
            "@TEXT26," &
            "@TEXT27," &
            "@TEXT28," &
            "@TEXT29," &
            "@TEXT30," &
            "@NUMBER1," &
            "@NUMBER2," &
            "@NUMBER3," &
            "@NUMBER4," &
            "@NUMBER5," &
            "@NUMBER6," &
            "@NUMBER7," &
            "@NUMBER8," &
            "@NUMBER9," &
            "@NUMBER10," &
            "@NUMBER11," &
            "@NUMBER12," &
            "@NUMBER13," &
            "@NUMBER14," &
            "@NUMBER15," &
            "@NUMBER16," &
            "@NUMBER17," &
            "@NUMBER18," &
            "@NUMBER19," &
            "@NUMBER20," &
            "@NUMBER21," &
            "@NUMBER22," &
            "@NUMBER23," &
            "@NUMBER24," &
            "@NUMBER25," &
            "@NUMBER26," &
            "@NUMBER27," &
            "@NUMBER28," &
            "@NUMBER29," &
            "@NUMBER30," &
            "@DATE1," &
            "@DATE2," &
            "@DATE3," &
            "@DATE4," &
            "@DATE5," &
            "@DATE6," &
            "@DATE7," &
            "@DATE8," &
            "@DATE9," &
            "@DATE10," &
            "@DATE11," &
            "@DATE12," &
            "@COMBO1," &
            "@COMBO2," &
            "@COMBO3," &
            "@COMBO4," &
            "@COMBO5," &
            "@COMBO6," &
            "@COMBO7," &
            "@COMBO8," &
            "@COMBO9," &
            "@COMBO10," &
            "@COMBO11," &
            "@COMBO12," &
            "@COMBO13," &
            "@COMBO14," &
            "@COMBO15," &
            "@COMBO16," &
            "@COMBO17," &
            "@COMBO18," &
            "@COMBO19," &
            "@COMBO20," &
            "@COMBO21," &
            "@COMBO22," &
            "@COMBO23," &
            "@COMBO24," &
            "@COMBO25," &
            "@COMBO26," &
            "@COMBO27," &
            "@COMBO28," &
            "@COMBO29," &
            "@COMBO30," &
            "@COMBO31," &
            "@COMBO32," &
            "@COMBO33," &
            "@COMBO34," &
            "@COMBO35," &
            "@COMBO36," &
            "@ASST1_INFO," &
            "@ASST1_INFO2," &
            "@SPARE01," &
            "@SPARE02," &
            "@MODULE_CD," &
            "@ERR_CD," &
            "@MESSAGE," &
            "@LASTUPDUSER_CD," &
            "@LASTUPD_DT)", False)

            'パラメータタイプの定義
            pDb.setParam("@REG_DT", clsDB.Enum_dbType.dbDateTime)
            ' SERIAL_NO and ERR_FLG are the only record fields declared Numeric. Every other field
            ' from the record, HSP_DT included, is declared VarChar.
            pDb.setParam("@SERIAL_NO", clsDB.Enum_dbType.dbNumeric)
            ' ERR_FLG is third in the column list, the VALUES list and this parameter list.
            ' Keeping the three in the same order lets them be checked side by side. Each has 124
            ' entries: 7 leading fields, 30 TEXT, 30 NUMBER, 12 DATE, 36 COMBO and 9 trailing
            ' fields.
            pDb.setParam("@ERR_FLG", clsDB.Enum_dbType.dbNumeric)
            ' DATA_TYPE, PATIENT_NO and DEPT_CD are bound as text and take the record's value as
            ' it stands. How an empty or Nothing property value ends up in the column is decided
            ' by clsDB.setVal.
            pDb.setParam("@DATA_TYPE", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DEPT_CD", clsDB.Enum_dbType.dbNVarChar)
            ' HSP_DT is bound as text, so the record must already hold it in a form the HSP_DT
            ' column will accept. No parsing or formatting of it happens in this method.
            pDb.setParam("@HSP_DT", clsDB.Enum_dbType.dbNVarChar)
            ' TEXT1 to TEXT30 are thirty declarations that differ only in their number suffix. A
            ' skipped or repeated number here would leave one of the SQL placeholders without a
            ' matching setParam call.
            pDb.setParam("@TEXT1", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TEXT2", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TEXT3", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TEXT4", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TEXT5", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TEXT6", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TEXT7", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TEXT8", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TEXT9", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TEXT10", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TEXT11", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TEXT12", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TEXT13", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TEXT14", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TEXT15", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TEXT16", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TEXT17", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TEXT18", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TEXT19", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TEXT20", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TEXT21", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TEXT22", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TEXT23", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TEXT24", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TEXT25", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TEXT26", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TEXT27", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TEXT28", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TEXT29", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TEXT30", clsDB.Enum_dbType.dbNVarChar)
            ' The NUMBER and DATE parameters are declared VarChar like the TEXT ones, so their
            ' values are passed as text. Any conversion to the column type happens on the database
            ' side.
            pDb.setParam("@NUMBER1", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@NUMBER2", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@NUMBER3", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@NUMBER4", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@NUMBER5", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@NUMBER6", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@NUMBER7", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@NUMBER8", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@NUMBER9", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@NUMBER10", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@NUMBER11", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@NUMBER12", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@NUMBER13", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@NUMBER14", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@NUMBER15", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@NUMBER16", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@NUMBER17", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@NUMBER18", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@NUMBER19", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@NUMBER20", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@NUMBER21", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@NUMBER22", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@NUMBER23", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@NUMBER24", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@NUMBER25", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@NUMBER26", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@NUMBER27", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@NUMBER28", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@NUMBER29", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@NUMBER30", clsDB.Enum_dbType.dbNVarChar)
            ' The DATE group has only twelve members, DATE1 to DATE12, against thirty each for
            ' TEXT and NUMBER. A new DATE field needs its own entry in the column list, the VALUES
            ' list, this block and the setVal block.
            pDb.setParam("@DATE1", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DATE2", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DATE3", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DATE4", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DATE5", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DATE6", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DATE7", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DATE8", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DATE9", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DATE10", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DATE11", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DATE12", clsDB.Enum_dbType.dbNVarChar)
            ' COMBO1 to COMBO36 is the largest group, with thirty-six entries, and all are bound
            ' as text like the groups before it.
            pDb.setParam("@COMBO1", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMBO2", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMBO3", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMBO4", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMBO5", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMBO6", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMBO7", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMBO8", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMBO9", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMBO10", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMBO11", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMBO12", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMBO13", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMBO14", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMBO15", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMBO16", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMBO17", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMBO18", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMBO19", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMBO20", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMBO21", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMBO22", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMBO23", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMBO24", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMBO25", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMBO26", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMBO27", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMBO28", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMBO29", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMBO30", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMBO31", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMBO32", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMBO33", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMBO34", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMBO35", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMBO36", clsDB.Enum_dbType.dbNVarChar)
            ' ASST1_INFO and ASST1_INFO2 are bound from the record unchanged. This method does not
            ' call changeValASST1 or changeValASST2, so any conversion of these two values must
            ' happen before the record reaches it.
            pDb.setParam("@ASST1_INFO", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@ASST1_INFO2", clsDB.Enum_dbType.dbNVarChar)
            ' SPARE01 and SPARE02 are declared and filled like every other text field, and they
            ' are copied from the record whether or not they hold anything.
            pDb.setParam("@SPARE01", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SPARE02", clsDB.Enum_dbType.dbNVarChar)
            ' MODULE_CD, ERR_CD and MESSAGE are all read from the record, so the caller must set
            ' the error details on the record before this call. The method adds none of its own.
            pDb.setParam("@MODULE_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@ERR_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MESSAGE", clsDB.Enum_dbType.dbNVarChar)
            ' LASTUPDUSER_CD is declared as text here, though its value comes from the screen's
            ' user id rather than from the record.
            pDb.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
            ' LASTUPD_DT is declared Date, as REG_DT is. Both are filled from the clock, not from
            ' the record.
            pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

            ' REG_DT and LASTUPD_DT each read the clock separately, so the two can differ slightly
            ' within one row.
            pDb.setVal("@REG_DT", Date.Now)
            ' Values are taken from the record as they are, with no trimming or conversion here.
            ' Any "--" or flag mapping must already have been applied by the caller.
            pDb.setVal("@SERIAL_NO", cliOneCsvData.SERIAL_NO)
            ' ERR_FLG is passed straight from the record into the Numeric parameter declared
            ' above. No check is made here that the value is numeric.
            pDb.setVal("@ERR_FLG", cliOneCsvData.ERR_FLG)
            ' Each setVal name is spelled the same as its setParam call and its SQL placeholder.
            ' If a column is renamed, all three must change together.
            pDb.setVal("@DATA_TYPE", cliOneCsvData.DATA_TYPE)
            pDb.setVal("@PATIENT_NO", cliOneCsvData.PATIENT_NO)
            pDb.setVal("@DEPT_CD", cliOneCsvData.DEPT_CD)
            ' HSP_DT goes out exactly as the record holds it. The same property feeds a text
            ' parameter, so no date type is involved on this side.
            pDb.setVal("@HSP_DT", cliOneCsvData.HSP_DT)
            ' The TEXT, NUMBER, DATE and COMBO blocks below follow the same numbering as the
            ' setParam blocks above, with one setVal for each declared parameter. TEXTn always
            ' comes from the record property with the same number.
            pDb.setVal("@TEXT1", cliOneCsvData.TEXT1)
            pDb.setVal("@TEXT2", cliOneCsvData.TEXT2)
            pDb.setVal("@TEXT3", cliOneCsvData.TEXT3)
            pDb.setVal("@TEXT4", cliOneCsvData.TEXT4)
            pDb.setVal("@TEXT5", cliOneCsvData.TEXT5)
            pDb.setVal("@TEXT6", cliOneCsvData.TEXT6)
            pDb.setVal("@TEXT7", cliOneCsvData.TEXT7)
            pDb.setVal("@TEXT8", cliOneCsvData.TEXT8)
            pDb.setVal("@TEXT9", cliOneCsvData.TEXT9)
            pDb.setVal("@TEXT10", cliOneCsvData.TEXT10)
            pDb.setVal("@TEXT11", cliOneCsvData.TEXT11)
            pDb.setVal("@TEXT12", cliOneCsvData.TEXT12)
            pDb.setVal("@TEXT13", cliOneCsvData.TEXT13)
            pDb.setVal("@TEXT14", cliOneCsvData.TEXT14)
            pDb.setVal("@TEXT15", cliOneCsvData.TEXT15)
            pDb.setVal("@TEXT16", cliOneCsvData.TEXT16)
            pDb.setVal("@TEXT17", cliOneCsvData.TEXT17)
            pDb.setVal("@TEXT18", cliOneCsvData.TEXT18)
            pDb.setVal("@TEXT19", cliOneCsvData.TEXT19)
            pDb.setVal("@TEXT20", cliOneCsvData.TEXT20)
            pDb.setVal("@TEXT21", cliOneCsvData.TEXT21)
            pDb.setVal("@TEXT22", cliOneCsvData.TEXT22)
            pDb.setVal("@TEXT23", cliOneCsvData.TEXT23)
            pDb.setVal("@TEXT24", cliOneCsvData.TEXT24)
            pDb.setVal("@TEXT25", cliOneCsvData.TEXT25)
            pDb.setVal("@TEXT26", cliOneCsvData.TEXT26)
            pDb.setVal("@TEXT27", cliOneCsvData.TEXT27)
            pDb.setVal("@TEXT28", cliOneCsvData.TEXT28)
            pDb.setVal("@TEXT29", cliOneCsvData.TEXT29)
            pDb.setVal("@TEXT30", cliOneCsvData.TEXT30)
            ' NUMBER1 to NUMBER30 are copied as strings. A value such as "1,200" is sent with its
            ' comma, and whether the database accepts it is settled only when the statement runs.
            pDb.setVal("@NUMBER1", cliOneCsvData.NUMBER1)
            pDb.setVal("@NUMBER2", cliOneCsvData.NUMBER2)
            pDb.setVal("@NUMBER3", cliOneCsvData.NUMBER3)
            pDb.setVal("@NUMBER4", cliOneCsvData.NUMBER4)
            pDb.setVal("@NUMBER5", cliOneCsvData.NUMBER5)
            pDb.setVal("@NUMBER6", cliOneCsvData.NUMBER6)
            pDb.setVal("@NUMBER7", cliOneCsvData.NUMBER7)
            pDb.setVal("@NUMBER8", cliOneCsvData.NUMBER8)
            pDb.setVal("@NUMBER9", cliOneCsvData.NUMBER9)
            pDb.setVal("@NUMBER10", cliOneCsvData.NUMBER10)
            pDb.setVal("@NUMBER11", cliOneCsvData.NUMBER11)
            pDb.setVal("@NUMBER12", cliOneCsvData.NUMBER12)
            pDb.setVal("@NUMBER13", cliOneCsvData.NUMBER13)
            pDb.setVal("@NUMBER14", cliOneCsvData.NUMBER14)
            pDb.setVal("@NUMBER15", cliOneCsvData.NUMBER15)
            pDb.setVal("@NUMBER16", cliOneCsvData.NUMBER16)
            pDb.setVal("@NUMBER17", cliOneCsvData.NUMBER17)
            pDb.setVal("@NUMBER18", cliOneCsvData.NUMBER18)
            pDb.setVal("@NUMBER19", cliOneCsvData.NUMBER19)
            pDb.setVal("@NUMBER20", cliOneCsvData.NUMBER20)
            pDb.setVal("@NUMBER21", cliOneCsvData.NUMBER21)
            pDb.setVal("@NUMBER22", cliOneCsvData.NUMBER22)
            pDb.setVal("@NUMBER23", cliOneCsvData.NUMBER23)
            pDb.setVal("@NUMBER24", cliOneCsvData.NUMBER24)
            pDb.setVal("@NUMBER25", cliOneCsvData.NUMBER25)
            pDb.setVal("@NUMBER26", cliOneCsvData.NUMBER26)
            pDb.setVal("@NUMBER27", cliOneCsvData.NUMBER27)
            pDb.setVal("@NUMBER28", cliOneCsvData.NUMBER28)
            pDb.setVal("@NUMBER29", cliOneCsvData.NUMBER29)
            pDb.setVal("@NUMBER30", cliOneCsvData.NUMBER30)
            ' DATE1 to DATE12 are also text. Whether a given date format is accepted is known only
            ' at execNonQuery, inside this Try, so a rejection surfaces as an exception to the
            ' caller.
            pDb.setVal("@DATE1", cliOneCsvData.DATE1)
            pDb.setVal("@DATE2", cliOneCsvData.DATE2)
            pDb.setVal("@DATE3", cliOneCsvData.DATE3)
            pDb.setVal("@DATE4", cliOneCsvData.DATE4)
            pDb.setVal("@DATE5", cliOneCsvData.DATE5)
            pDb.setVal("@DATE6", cliOneCsvData.DATE6)
            pDb.setVal("@DATE7", cliOneCsvData.DATE7)
            pDb.setVal("@DATE8", cliOneCsvData.DATE8)
            pDb.setVal("@DATE9", cliOneCsvData.DATE9)
            pDb.setVal("@DATE10", cliOneCsvData.DATE10)
            pDb.setVal("@DATE11", cliOneCsvData.DATE11)
            pDb.setVal("@DATE12", cliOneCsvData.DATE12)
            ' COMBO1 to COMBO36 are copied one to one, with each COMBOn coming from the record
            ' property of the same number, in a block of thirty-six lines.
            pDb.setVal("@COMBO1", cliOneCsvData.COMBO1)
            pDb.setVal("@COMBO2", cliOneCsvData.COMBO2)
            pDb.setVal("@COMBO3", cliOneCsvData.COMBO3)
            pDb.setVal("@COMBO4", cliOneCsvData.COMBO4)
            pDb.setVal("@COMBO5", cliOneCsvData.COMBO5)
            pDb.setVal("@COMBO6", cliOneCsvData.COMBO6)
            pDb.setVal("@COMBO7", cliOneCsvData.COMBO7)
            pDb.setVal("@COMBO8", cliOneCsvData.COMBO8)
            pDb.setVal("@COMBO9", cliOneCsvData.COMBO9)
            pDb.setVal("@COMBO10", cliOneCsvData.COMBO10)
            pDb.setVal("@COMBO11", cliOneCsvData.COMBO11)
            pDb.setVal("@COMBO12", cliOneCsvData.COMBO12)
            pDb.setVal("@COMBO13", cliOneCsvData.COMBO13)
            pDb.setVal("@COMBO14", cliOneCsvData.COMBO14)
            pDb.setVal("@COMBO15", cliOneCsvData.COMBO15)
            pDb.setVal("@COMBO16", cliOneCsvData.COMBO16)
            pDb.setVal("@COMBO17", cliOneCsvData.COMBO17)
            pDb.setVal("@COMBO18", cliOneCsvData.COMBO18)
            pDb.setVal("@COMBO19", cliOneCsvData.COMBO19)
            pDb.setVal("@COMBO20", cliOneCsvData.COMBO20)
            pDb.setVal("@COMBO21", cliOneCsvData.COMBO21)
            pDb.setVal("@COMBO22", cliOneCsvData.COMBO22)
            pDb.setVal("@COMBO23", cliOneCsvData.COMBO23)
            pDb.setVal("@COMBO24", cliOneCsvData.COMBO24)
            pDb.setVal("@COMBO25", cliOneCsvData.COMBO25)
            pDb.setVal("@COMBO26", cliOneCsvData.COMBO26)
            pDb.setVal("@COMBO27", cliOneCsvData.COMBO27)
            pDb.setVal("@COMBO28", cliOneCsvData.COMBO28)
            pDb.setVal("@COMBO29", cliOneCsvData.COMBO29)
            pDb.setVal("@COMBO30", cliOneCsvData.COMBO30)
            pDb.setVal("@COMBO31", cliOneCsvData.COMBO31)
            pDb.setVal("@COMBO32", cliOneCsvData.COMBO32)
            pDb.setVal("@COMBO33", cliOneCsvData.COMBO33)
            pDb.setVal("@COMBO34", cliOneCsvData.COMBO34)
            pDb.setVal("@COMBO35", cliOneCsvData.COMBO35)
            pDb.setVal("@COMBO36", cliOneCsvData.COMBO36)
            ' ASST1_INFO is stored exactly as the record holds it. If the caller passed it through
            ' changeValASST1, a "9" has already become "0" for an insert, or an empty string for
            ' any other statement kind.
            pDb.setVal("@ASST1_INFO", cliOneCsvData.ASST1_INFO)
            ' Likewise, ASST1_INFO2 holds an empty string here only if the caller ran it through
            ' changeValASST2 and it matched the placeholder constant.
            pDb.setVal("@ASST1_INFO2", cliOneCsvData.ASST1_INFO2)
            pDb.setVal("@SPARE01", cliOneCsvData.SPARE01)
            pDb.setVal("@SPARE02", cliOneCsvData.SPARE02)
            pDb.setVal("@MODULE_CD", cliOneCsvData.MODULE_CD)
            pDb.setVal("@ERR_CD", cliOneCsvData.ERR_CD)
            ' MESSAGE is the last value taken from the record. The two parameters that follow are
            ' filled from outside the record.
            pDb.setVal("@MESSAGE", cliOneCsvData.MESSAGE)
            ' The updating user is the logged-in user of the batch screen, not a field of the
            ' imported record. Every row from one run carries the same user.
            pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
            ' Date and DateTime are the same .NET type, so this DateTime.Now and the Date.Now used
            ' for REG_DT return the same kind of local time value.
            pDb.setVal("@LASTUPD_DT", DateTime.Now)


            '実行
            pDb.execNonQuery()

        Catch ex As Exception
            ' A failed insert is not swallowed. The plain Throw passes the original exception and
            ' stack trace to the caller, which decides what happens to the rest of the import.
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Converts the first supplementary value for saving. "9" is special-cased, and its result
    ''' depends on whether the statement is an insert. Every other value goes through changeFlg.
    ''' </summary>
    Private Function changeValASST1(value As String, sqlIdx As Enum_SqlIdx) As String
        ' Debug trace only.
        Call clsSysMst.logEx(clsSysMst.logLevel.DBG,
                        "RALMEVO", Me.GetType.Name,
                        System.Reflection.MethodBase.GetCurrentMethod().Name,
                        "システム連携", "補足項目連携", "【補足項目】補足１の値変換 Start")

        ' ret starts empty, but every branch of the Select below assigns it, so this initial value
        ' is never what the function returns on its own.
        Dim ret As String = String.Empty

        ' The only outside call inside this Try is changeFlg. Its exceptions pass through the
        ' Catch and are rethrown unchanged.
        Try
            ' Exact string match: " 9" or "09" is not treated as "9" and goes to changeFlg. A
            ' Nothing value also falls through to changeFlg.
            Select Case value
                ' Worked cases: a value of "9" with eIns returns "0", and a value of "9" with any
                ' other Enum_SqlIdx returns an empty string. A value of "1" returns whatever
                ' changeFlg("1") returns.
                Case "9"
                    ' On an insert, "9" becomes "0". On any other statement kind it becomes empty.
                    If sqlIdx = Enum_SqlIdx.eIns Then
                        ' Option Strict Off lets the Integer 0 convert to the String "0".
                        ret = 0
                    Else
                        ' This returns String.Empty, not Nothing, so a caller that tests for an
                        ' empty string will catch this case.
                        ret = String.Empty
                    End If
                ' changeFlg is given only the value and not sqlIdx, so for anything but "9" the
                ' statement kind makes no difference to the result.
                Case Else
                    ' Any value other than "9", including empty and Nothing, is handed to
                    ' changeFlg, and its result is returned as is.
                    ret = changeFlg(value)
            End Select
            ' The Return sits inside the Try, so the Catch below is the only other way out of the
            ' function.
            Return ret
        Catch ex As Exception
            ' A plain Throw keeps the original stack trace, unlike Throw ex, so the caller can see
            ' whether the failure began in changeFlg or in the Select itself.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Converts the second supplementary value for saving. The "--" placeholder is stored as empty,
    ''' and any other value is kept unchanged.
    ''' </summary>
    Private Function changeValASST2(value As String) As String
        ' Debug trace only.
        Call clsSysMst.logEx(clsSysMst.logLevel.DBG,
                        "RALMEVO", Me.GetType.Name,
                        System.Reflection.MethodBase.GetCurrentMethod().Name,
                        "システム連携", "補足項目連携", "【補足項目】補足２の値変換 Start")

        ' As in changeValASST1, both cases of the Select assign ret, so this starting value is
        ' never returned as it stands.
        Dim ret As String = String.Empty

        ' Unlike changeValASST1, this conversion takes no statement kind, so inserts and other
        ' statements treat the placeholder the same way.
        Try
            ' Comparison is exact. Only "--" itself becomes empty, while "-", "---" or " --" are
            ' returned as they came.
            Select Case value

                ' The match uses whatever ASST2_NONINPUT holds, so changing that constant changes
                ' which input gets blanked here.
                Case ASST2_NONINPUT
                    ' Worked case: the placeholder input returns a zero-length string, so the
                    ' placeholder text itself is never returned by this function.
                    ret = String.Empty

                ' Worked cases: "abc" returns "abc" and "" returns "". Both pass through
                ' untouched.
                Case Else
                    ' A Nothing value does not equal "--", so it comes back as Nothing, not as an
                    ' empty string.
                    ret = value

            End Select
            ' This is the single exit on success, and the only other exit is the rethrow in the
            ' Catch.
            Return ret
        Catch ex As Exception
            ' Rethrown unchanged so the caller sees the original exception.
            Throw
        End Try
    End Function
#End Region

End Class
