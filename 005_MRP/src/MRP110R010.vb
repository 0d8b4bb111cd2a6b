' Prints or previews a list report for the rows a user has marked in a DataGridView. exeReport
' looks up the print setting keyed by the calling form's name and this class's name. It then
' clears this host's header and work rows, writes a header with the title, privacy flag, an
' environment setting and the item names, and fills the work table through setWorkData before
' handing off to clsReportFunc.AcPrint. setWorkData inserts one row per marked grid row with a
' running display order, then runs a single UPDATE built by setSql that copies patient, history
' and item values into those rows. The work table is shared and keyed by HOST_NM, so the delete,
' insert and update all use that key.
Imports System.Windows.Forms
Imports TELREMEX
Imports BRIVIVEL
Imports TELREMEX.clsSysMst
Imports XCM.clsComFnc
Imports TELREMEX.clsDB
Imports BRIVIVEL.clsReportFunc
Imports BRIVIVEL.clsXTM_PRINTSETTING_ACCESS
Imports BRIVIVEL.clsOutReportDataFunc
Imports BRIVIVEL.clsCom
Imports BRIVIVEL.clsCommonReportFunc
Imports BRIVIVEL.datReportOut
Imports BRIVIVEL.datXTM_PRINTSETTING_ACCESS_OneRec

''************************************************************************************************
''''
'''' 機能      : 補足項目２情報一覧　印刷(Excel)
''''
''''************************************************************************************************
Public Class MRP110R010
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements System.IDisposable

#Region "ローカル変数"
    Private pForm As frmBase = Nothing              '呼び出し元のフォーム 
    Private pPrint As Boolean = False               '更新ボタン以外で遷移されたか
    ''' <summary>
    ''' Each row must be bound to a DataRowView whose row has the columns SELECTED, PATIENT_NO,
    ''' HSP_HISTORY_NO and CH_NO. It is read only when pMakeWork is True.
    ''' </summary>
    Private pDgv As DataGridView = Nothing          '印刷対象データのパラメータ
    Private pTitle As String = Nothing              'タイトル
    Private pPrivacy As Boolean = False             '個人情報
    ''' <summary>
    ''' When False, getDelSql returns Nothing and setWorkData returns True without writing any row.
    ''' </summary>
    Private pMakeWork As Boolean = False            'ワーク作成フラグ
    ''' <summary>
    ''' Supplies item names (ITM_RNM) for the header, and field names (SPT_FIELD_NM) and item codes
    ''' (ITEM_CD) for the update. Each is indexed first by ENUM_ITEM_TYPE, then by a 0-based slot.
    ''' </summary>
    Private pOutData As datMRP110R010 = Nothing     '出力対象データ
#End Region

#Region "定数"
    Private Const CST_LOG_CLASS As String = "補足項目２情報一覧（Report）"
    ''' <summary>
    ''' The four slot counts below drive both the setSql loops and the header layout: 10 + 10 + 4 +
    ''' 12 = 36 names, which fill STR4 to STR39.
    ''' </summary>
    Private Const CST_PAGE_TXT_CNT As Integer = 10          '1ページ毎のテキスト項目数
    Private Const CST_PAGE_NUM_CNT As Integer = 10          '1ページ毎の数値項目数
    Private Const CST_PAGE_DTA_CNT As Integer = 4           '1ページ毎の日付項目数
    ''' <summary>
    ''' Used twice by setSql: COMBO1 to COMBO12 take field values, and COMBO13 to COMBO24 take item
    ''' codes.
    ''' </summary>
    Private Const CST_PAGE_CMB_CNT As Integer = 12          '1ページ毎のコンボ項目数
#End Region

#Region "列挙型"
    ''' <summary>
    ''' The numeric values are used directly as the first index into the pOutData arrays, so their
    ''' order must match how those arrays are filled.
    ''' </summary>
    Private Enum ENUM_ITEM_TYPE

        T_TEXT = 0      '文字列
        T_NUMBER = 1    '数値
        T_DATE = 2      '日付
        T_COMBO = 3     'コンボボックス

    End Enum
    ''' <summary>
    ''' Only INS and UPD have a branch in setSql; any other value takes Case Else and returns before
    ''' any parameter is bound.
    ''' </summary>
    Protected Enum ENUM_SQLTYPE As Byte
        INS = 0
        UPD = 1
        DEL = 2
    End Enum
#End Region

#Region "デストラクタ"
    ''' <summary>
    ''' Only references are released; setting the Boolean fields to Nothing resets them to False.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            pForm = Nothing
            pPrint = Nothing
            pDgv = Nothing
            pTitle = Nothing
            pPrivacy = Nothing
            pMakeWork = Nothing
            pOutData = Nothing

        End If
    End Sub
    Public Overloads Sub Dispose() Implements System.IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' Values are stored as given, with no checks. exeReport reads pForm.Name and getHeaderData
    ''' reads pOutData, so both must be set before printing.
    ''' </summary>
    Sub New(ByVal pForm As frmBase, ByVal pPrint As Boolean, ByVal pDgv As DataGridView, ByVal pTitle As String _
           , ByVal pPrivacy As Boolean, ByVal pMakeWork As Boolean, ByVal pOutData As datMRP110R010)
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   機能: コンストラクタ
        '   引数: pForm     - (INP)呼び出し元のフォーム
        '       : pPrint    - (INP)更新ボタン以外で遷移されたか
        '       : pDgv      - (INP)印刷対象データのパラメータ
        '       : pTitle    - (INP)タイトル
        '       : pPrivacy  - (INP)個人情報
        '       : pMakeWork - (INP)ワーク作成フラグ
        '       : pOutData  - (INP)出力対象データ
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~

        Me.pForm = pForm
        Me.pPrint = pPrint
        Me.pDgv = pDgv
        Me.pTitle = pTitle
        Me.pPrivacy = pPrivacy
        Me.pMakeWork = pMakeWork
        Me.pOutData = pOutData

    End Sub
#End Region

#Region "印刷処理実行"
    ''' <summary>
    ''' This clears and refills the work data and header, then prints or previews. It returns False
    ''' when no print setting exists, no work row is written or printing fails. Exceptions are
    ''' rethrown to the caller.
    ''' </summary>
    Public Function exeReport() As Boolean
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        '　機能：印刷処理実行
        '　引数：なし
        '　戻値：True  - 印刷処理実行成功、False - 印刷処理実行失敗
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        logEx(clsSysMst.logLevel.DBG, _
              Me.GetType.Assembly.GetName.Name, _
              Me.GetType.Name, _
              "exeReport", _
              "診療情報管理", _
              CST_LOG_CLASS, _
              "印刷・プレビュー処理")

        Dim mng As clsXTM_PRINTSETTING_ACCESS = Nothing '印刷管理マスタ管理クラス
        Dim dat As datXTM_PRINTSETTING_ACCESS_OneRec = Nothing '印刷管理マスタデータクラス(1レコード)
        Dim FilePath As String = Nothing '帳票パス
        Dim comFunc As clsCom = Nothing '共有クラス
        Try

            'とりあえず印刷設定は共通で考える

            '印刷設定取得
            mng = New clsXTM_PRINTSETTING_ACCESS
            ' The setting row is found by the calling form's name plus this class's name. A
            ' missing row ends the method with False before any database work.
            dat = mng.getAccessSettingOneRec(pForm.Name, Me.GetType.Name)
            'データが取得できない場合
            If dat Is Nothing Then
                Return False
            End If
            '帳票パスの取得
            comFunc = New clsCom()
            FilePath = comFunc.setReportPath(dat.FILE_NM)

            ' Both Using blocks dispose the report and the database object even when setWorkData
            ' returns False part way through.
            Using report As New clsReportFunc(pForm, FilePath, dat.REPORT_NM, pPrint)
                ' The order matters: the old header and work rows for this host are removed before
                ' new ones are written, so rows from an earlier run cannot mix into this print.
                ' The database block closes before AcPrint runs, so all work data is written
                ' first.
                Using db As New clsDB(clsSysMst.ctlConfigData, False)

                    'ヘッダ情報削除
                    report.exeHeaderDel(db, Me.GetType.Name, True)
                    'ワーク情報削除
                    report.exeWorkDel(db, getDelSql, "@HOST_NM", True)
                    'ヘッダ情報登録
                    report.exeHeaderIns(db, getHeaderData(), True)
                    'ワークデータ
                    If Not setWorkData(db) Then Return False

                End Using
                ' The number of copies comes from the print setting row.
                If report.AcPrint(dat.NUMBERPRINTED) = False Then
                    Return False
                End If

            End Using

            Return True

        Catch ex As Exception
            ' A bare Throw keeps the original stack trace; Finally only drops local references.
            Throw
        Finally
            mng = Nothing
            dat = Nothing
            comFunc = Nothing
        End Try
    End Function
#End Region

#Region "ワークデータ設定"
    ''' <summary>
    ''' Rows are built in two passes on the same clsDB. First, one INSERT per marked grid row writes
    ''' only the keys. Then one UPDATE fills every other column from the joined tables for all of
    ''' this host's rows at once.
    ''' </summary>
    Private Function setWorkData(ByVal db As clsDB) As Boolean
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        '　機能：ワークデータ設定
        '　引数：db 　　-  (INP)I/Fクラス
        '　戻値：True　 -　ワークデータ設定成功、False - ワークデータ設定失敗
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        logEx(clsSysMst.logLevel.DBG, _
              Me.GetType.Assembly.GetName.Name, _
              Me.GetType.Name, _
              "setWorkData", _
              "診療情報管理", _
              CST_LOG_CLASS, _
              "ワークデータ作成")

        Dim drData As DataRow = Nothing
        Try
            'ワークを作成しない場合抜ける
            If pMakeWork = False Then
                Return True
            End If

            ' The INSERT text and its host, user and time values are set once here; only the four
            ' per-row values are rebound inside the loop.
            setSql(db, ENUM_SQLTYPE.INS)

            Dim DgvRow As DataGridViewRow
            Dim orderCnt As Integer
            For Each DgvRow In pDgv.Rows

                drData = DirectCast(DgvRow.DataBoundItem, DataRowView).Row

                ' A row counts only when its SELECTED value equals the string "1"; any other
                ' value, including other truthy forms, is skipped.
                If drData("SELECTED") = CStr(1) Then
                    With db
                        ' orderCnt starts at 0 and rises only for marked rows. For example, if
                        ' grid rows 1, 3 and 4 are marked, they get DSPORDER 1, 2 and 3, and
                        ' unmarked rows leave no gaps.
                        orderCnt += 1
                        .setVal("@DSPORDER", orderCnt)
                        .setVal("@PATIENT_NO", drData("PATIENT_NO").ToString())
                        .setVal("@HSP_HISTORY_NO", drData("HSP_HISTORY_NO").ToString())
                        .setVal("@CH_NO", drData("CH_NO").ToString())
                        .execNonQuery()
                    End With
                End If
            Next

            ' setSql replaces the INSERT text and parameters on the same db with the UPDATE, which
            ' is run once; execNonQuery returns the number of rows it changed.
            setSql(db, ENUM_SQLTYPE.UPD)
            ' Zero updated rows means no row was selected or none matched LORRIRIA_ASST2.
            If db.execNonQuery() = 0 Then
                Return False
            End If

            Return True

        Catch ex As Exception
            Throw
        Finally
            drData = Nothing
        End Try
    End Function
#End Region

#Region "ヘッダデータ設定"
    ''' <summary>
    ''' Fills a fresh datHeader from the constructor values and pOutData; STR3 is left unset.
    ''' </summary>
    Private Function getHeaderData() As datHeader
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        '　機能：ヘッダデータ設定
        '　引数：なし
        '　戻値　：datHeader            -   ヘッダデータクラス
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        logEx(clsSysMst.logLevel.DBG, _
              Me.GetType.Assembly.GetName.Name, _
              Me.GetType.Name, _
              "getHeaderData", _
              "診療情報管理", _
              CST_LOG_CLASS, _
              "ヘッダ情報編集")

        Try
            Dim daHeader As New datHeader

            With daHeader
                .PRT_ID = Me.GetType.Name
                .TITLE_NM = pTitle
                ' CInt(True) is -1 and CInt(False) is 0, so Math.Abs turns the flag into "1" or
                ' "0".
                .STR1 = Math.Abs(CInt(pPrivacy)).ToString()
                .STR2 = ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00184) ' ログインにてマスキングの要否をDBから取ってきているのでここから取得
                ' STR4 to STR13 take the 10 text names, STR14 to STR23 the 10 number names, STR24
                ' to STR27 the 4 date names, and STR28 to STR39 the 12 combo names. Each group
                ' follows the slot order of ITM_RNM.
                .STR4 = pOutData.ITM_RNM(0, 0)
                .STR5 = pOutData.ITM_RNM(0, 1)
                .STR6 = pOutData.ITM_RNM(0, 2)
                .STR7 = pOutData.ITM_RNM(0, 3)
                .STR8 = pOutData.ITM_RNM(0, 4)
                .STR9 = pOutData.ITM_RNM(0, 5)
                .STR10 = pOutData.ITM_RNM(0, 6)
                .STR11 = pOutData.ITM_RNM(0, 7)
                .STR12 = pOutData.ITM_RNM(0, 8)
                .STR13 = pOutData.ITM_RNM(0, 9)
                .STR14 = pOutData.ITM_RNM(1, 0)
                .STR15 = pOutData.ITM_RNM(1, 1)
                .STR16 = pOutData.ITM_RNM(1, 2)
                .STR17 = pOutData.ITM_RNM(1, 3)
                .STR18 = pOutData.ITM_RNM(1, 4)
                .STR19 = pOutData.ITM_RNM(1, 5)
                .STR20 = pOutData.ITM_RNM(1, 6)
                .STR21 = pOutData.ITM_RNM(1, 7)
                .STR22 = pOutData.ITM_RNM(1, 8)
                .STR23 = pOutData.ITM_RNM(1, 9)
                .STR24 = pOutData.ITM_RNM(2, 0)
                .STR25 = pOutData.ITM_RNM(2, 1)
                .STR26 = pOutData.ITM_RNM(2, 2)
                .STR27 = pOutData.ITM_RNM(2, 3)
                .STR28 = pOutData.ITM_RNM(3, 0)
                .STR29 = pOutData.ITM_RNM(3, 1)
                .STR30 = pOutData.ITM_RNM(3, 2)
                .STR31 = pOutData.ITM_RNM(3, 3)
                .STR32 = pOutData.ITM_RNM(3, 4)
                .STR33 = pOutData.ITM_RNM(3, 5)
                .STR34 = pOutData.ITM_RNM(3, 6)
                .STR35 = pOutData.ITM_RNM(3, 7)
                .STR36 = pOutData.ITM_RNM(3, 8)
                .STR37 = pOutData.ITM_RNM(3, 9)
                .STR38 = pOutData.ITM_RNM(3, 10)
                .STR39 = pOutData.ITM_RNM(3, 11)
            End With

            Return daHeader

        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "ＳＱＬ設定"
    ''' <summary>
    ''' Builds the statement for the given type and then binds the host, user and time parameters
    ''' shared by both statements. type is ByRef but is only read.
    ''' </summary>
    Protected Overridable Sub setSql(ByVal db As clsDB, ByRef type As ENUM_SQLTYPE)
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        '　機能：ＳＱＬ設定
        '　引数：db 　　-  (INP)I/Fクラス
        '　　　：type   -  (INP)更新(Ins:追加　Upd:更新)
        '　戻値　：なし
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        logEx(clsSysMst.logLevel.DBG, _
              Me.GetType.Assembly.GetName.Name, _
              Me.GetType.Name, _
              "setSql", _
              "診療情報管理", _
              CST_LOG_CLASS, _
              "SQL文/パラメータ設定")

        ' UpdStr starts as Nothing; VB string concatenation treats Nothing as empty, so the first
        ' fragment needs no special case.
        Dim UpdStr As String = Nothing
        Dim i, j, k, l, m As Integer

        Try
            With db
                Select Case (type)
                    Case ENUM_SQLTYPE.INS
                        .setSQL( _
                          "INSERT INTO " + _
                               "MTW_SEARCH_ASST2_LIST" + _
                          " ( " + _
                               "HOST_NM" + _
                              ",DSPORDER" + _
                              ",PATIENT_NO" + _
                              ",HSP_HISTORY_NO" + _
                              ",CH_NO" + _
                              ",LASTUPDUSER_CD" + _
                              ",LASTUPD_DT" + _
                          ") VALUES ( " + _
                               "@HOST_NM" + _
                              ",@DSPORDER" + _
                              ",@PATIENT_NO" + _
                              ",@HSP_HISTORY_NO" + _
                              ",@CH_NO" + _
                              ",@LASTUPDUSER_CD" + _
                              ",@LASTUPD_DT" + _
                          ")", False)

                        .setParam("@DSPORDER", clsDB.Enum_dbType.dbInt)
                        .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                        .setParam("@CH_NO", clsDB.Enum_dbType.dbNVarChar)

                    Case ENUM_SQLTYPE.UPD '更新
                        ' Every fragment starts with a comma because the whole string is placed
                        ' right after the PATIENT_NM assignment through {0}. An empty field name
                        ' sets that column to Null. A non-empty name is placed in the SQL as a
                        ' column of alias a (LORRIRIA_ASST2).
                        For i = 1 To CST_PAGE_TXT_CNT
                            ' Column numbers are 1-based and slots 0-based: TEXT1 reads slot 0. If
                            ' SPT_FIELD_NM(T_TEXT, 0) holds FLD, the fragment is ",TEXT1 = a.FLD";
                            ' the name is placed in the SQL as it stands.
                            If String.IsNullOrEmpty(pOutData.SPT_FIELD_NM(ENUM_ITEM_TYPE.T_TEXT, i - 1)) Then
                                UpdStr += String.Format(",TEXT{0}             =  Null", i)
                            Else
                                UpdStr += String.Format(",TEXT{0}             =  a.{1}", i, pOutData.SPT_FIELD_NM(ENUM_ITEM_TYPE.T_TEXT, i - 1))
                            End If
                        Next
                        For j = 1 To CST_PAGE_NUM_CNT
                            If String.IsNullOrEmpty(pOutData.SPT_FIELD_NM(ENUM_ITEM_TYPE.T_NUMBER, j - 1)) Then
                                UpdStr += String.Format(",NUMBER{0}           =  Null", j)
                            Else
                                UpdStr += String.Format(",NUMBER{0}           =  a.{1}", j, pOutData.SPT_FIELD_NM(ENUM_ITEM_TYPE.T_NUMBER, j - 1))
                            End If
                        Next
                        For k = 1 To CST_PAGE_DTA_CNT
                            If String.IsNullOrEmpty(pOutData.SPT_FIELD_NM(ENUM_ITEM_TYPE.T_DATE, k - 1)) Then
                                UpdStr += String.Format(",DATE{0}             =  Null", k)
                            Else
                                UpdStr += String.Format(",DATE{0}             =  a.{1}", k, pOutData.SPT_FIELD_NM(ENUM_ITEM_TYPE.T_DATE, k - 1))
                            End If
                        Next
                        For l = 1 To CST_PAGE_CMB_CNT
                            If String.IsNullOrEmpty(pOutData.SPT_FIELD_NM(ENUM_ITEM_TYPE.T_COMBO, l - 1)) Then
                                UpdStr += String.Format(",COMBO{0}            =  Null", l)
                            Else
                                UpdStr += String.Format(",COMBO{0}            =  a.{1}", l, pOutData.SPT_FIELD_NM(ENUM_ITEM_TYPE.T_COMBO, l - 1))
                            End If
                        Next
                        ' The second combo loop fills COMBO13 to COMBO24 with the item codes of
                        ' the combo items, not with LORRIRIA_ASST2 columns. For example, m = 1 writes
                        ' COMBO13. Each code is placed in the SQL as a quoted literal, so single
                        ' quotes are doubled first.
                        For m = 1 To CST_PAGE_CMB_CNT
                            If String.IsNullOrEmpty(pOutData.ITEM_CD(ENUM_ITEM_TYPE.T_COMBO, m - 1)) Then
                                ' The offset moves the column number past the first combo loop: m
                                ' = 12 writes COMBO24.
                                UpdStr += String.Format(",COMBO{0}            =  Null", m + CST_PAGE_CMB_CNT)
                            Else
                                UpdStr += String.Format(",COMBO{0}            = '{1}'", m + CST_PAGE_CMB_CNT, pOutData.ITEM_CD(ENUM_ITEM_TYPE.T_COMBO, m - 1).Replace("'", "''"))
                            End If
                        Next

                        ' Work rows with no matching LORRIRIA_ASST2 record are never updated because of
                        ' the INNER JOIN. When QUAVOTEC_BASICINFO or LORRIRIA_CH has no matching row, the
                        ' LEFT JOINs update those columns to null. Only this workstation's rows
                        ' are touched, because of the HOST_NM filter.
                        .setSQL(String.Format( _
                          "UPDATE MTW_SEARCH_ASST2_LIST SET" + _
                              " PATIENT_NM          =  b.PATIENT_NM{0}" + _
                              ",GENDER_CD           =  b.GENDER_CD" + _
                              ",BIRTH_DT            =  b.BIRTH_DT" + _
                              ",PATIENT_AGE" + vbTab + vbTab + vbTab + "= (CASE @ENV_AGE WHEN '1' THEN c.START_AGE       ELSE c.END_AGE       END)" + _
                              ",PATIENT_MONTH_AGE" + vbTab + "= (CASE @ENV_AGE WHEN '1' THEN c.START_MONTH_AGE ELSE c.END_MONTH_AGE END)" + _
                              ",PATIENT_DAY_AGE" + vbTab + vbTab + "= (CASE @ENV_AGE WHEN '1' THEN c.START_DAY_AGE   ELSE c.END_DAY_AGE   END)" + _
                              ",BYOREKI_NO          =  c.BYOREKI_NO" + _
                              ",DEPT_CD             =  c.DEPT_CD" + _
                              ",WARD_CD             =  c.WARD_CD" + _
                              ",DOCTOR_CD           =  c.DOCTOR_CD" + _
                              ",START_CNL_CD        =  c.START_CNL_CD" + _
                              ",START_DT            =  c.START_DT" + _
                              ",END_CNL_CD          =  c.END_CNL_CD" + _
                              ",END_OUTCOME_CD      =  c.END_OUTCOME_CD" + _
                              ",END_DT              =  c.END_DT" + _
                              ",HSP_DAYS            =  c.HSP_DAYS" + _
                              ",PATIENT_KNM         =  b.PATIENT_KNM" + _
                              ",START_AGE           =  c.START_AGE" + _
                              ",START_MONTH_AGE     =  c.START_MONTH_AGE" + _
                              ",START_DAY_AGE       =  c.START_DAY_AGE" + _
                              ",END_AGE             =  c.END_AGE" + _
                              ",END_MONTH_AGE       =  c.END_MONTH_AGE" + _
                              ",END_DAY_AGE         =  c.END_DAY_AGE" + _
                              ",LASTUPDUSER_CD" + vbTab + "    = @LASTUPDUSER_CD" + _
                              ",LASTUPD_DT" + vbTab + vbTab + vbTab + "= @LASTUPD_DT" + _
                          " FROM" + _
                               " MTW_SEARCH_ASST2_LIST AS w" + _
                          "      INNER JOIN" + _
                               " LORRIRIA_ASST2 AS a" + _
                                 "                 ON w.PATIENT_NO     = a.PATIENT_NO" + _
                                "                AND w.HSP_HISTORY_NO = a.HSP_HISTORY_NO" + _
                                "                AND w.CH_NO          = a.CH_NO" + _
                          "      LEFT JOIN" + _
                               " QUAVOTEC_BASICINFO AS b" + _
                                 "                 ON w.PATIENT_NO     = b.PATIENT_NO" + _
                          "      LEFT JOIN" + _
                               " LORRIRIA_CH AS c" + _
                                 "                 ON w.PATIENT_NO     = c.PATIENT_NO" + _
                                "                AND w.HSP_HISTORY_NO = c.HSP_HISTORY_NO" + _
                                "                AND w.CH_NO          = c.CH_NO" + _
                          " WHERE" + _
                               " w.HOST_NM=@HOST_NM", UpdStr), False)                             '抽出条件
                        '(レポートワーク）
                        .setParam("@ENV_AGE", clsDB.Enum_dbType.dbNVarChar)
                        ' A setting of '1' makes the three PATIENT_*AGE columns take the start
                        ' ages; any other value, including an empty one, makes them take the end
                        ' ages.
                        .setVal("@ENV_AGE", ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00050))                '年齢算出ルール

                    ' Returns before the shared parameters below are bound, so a statement set
                    ' earlier on db keeps its old text.
                    Case Else
                        Return
                End Select

                ' This tail runs for both INSERT and UPDATE, so both statements filter or fill on
                ' the same host name value.
                .setParam("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)                              'レポートワーク用キー

                .setVal("@HOST_NM", clsConst.CST_HOST_NM)
                .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)                                   '最終更新ユーザーID
                .setVal("@LASTUPDUSER_CD", getLoginId)
                '更新処理日時
                .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                ' The time is read once per setSql call. Every row from one INSERT pass gets the
                ' same LASTUPD_DT, and the later UPDATE call replaces it with its own time.
                .setVal("@LASTUPD_DT", DateTime.Now)
            End With

        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "ワーク削除ＳＱＬ設定"
    ''' <summary>
    ''' Returns the work delete for this host, or Nothing when no work is to be made. In that case
    ''' no delete statement is supplied, which matches setWorkData writing nothing.
    ''' </summary>
    Private Function getDelSql() As String
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        '　機能：ワーク削除SQL設定
        '　引数：なし
        '　戻値　：String               -   取得したSQL文
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        logEx(clsSysMst.logLevel.DBG, _
              Me.GetType.Assembly.GetName.Name, _
              Me.GetType.Name, _
              "getDelSql", _
              "診療情報管理", _
              CST_LOG_CLASS, _
              "ワーク削除SQL取得 START")

        Try
            If (pMakeWork) Then
                ' The @HOST_NM placeholder matches the parameter name that exeReport passes with
                ' this string to exeWorkDel.
                Return _
                    "DELETE FROM " + _
                         "MTW_SEARCH_ASST2_LIST " + _
                    "WHERE " + _
                         "HOST_NM=@HOST_NM"
            Else
                Return Nothing
            End If

        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

End Class
