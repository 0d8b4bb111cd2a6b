' Builds a search-condition report. The caller passes its form, a print-or-preview flag, a title,
' an explanation and the selected search numbers, and exeReport does the rest. exeReport looks up
' the layout file, report name and copy count in the print settings, keyed by the form name and
' this class's name. Inside one database connection it clears this host's old header and work
' rows, then writes a new header from getHeaderData and one work row per search number through
' setWorkData and setSql. Last, it prints or previews the report with the configured copy count.
Option Strict On
Option Explicit On
Imports TELREMEX
Imports BRIVIVEL
Imports System.Data.SqlClient
Public Class MSR010R010
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements System.IDisposable

    '************************************************************************************************
    ' リソース開放
    '************************************************************************************************
#Region "Dispose"
    ''' <summary>
    ''' Calls the Boolean overload with True so the fields are cleared, then suppresses finalization
    ''' so the cleanup is not run again.
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        MyBase.Finalize()
        GC.SuppressFinalize(Me) '一度だけ実行
    End Sub
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        ' Fields are cleared only on an explicit Dispose; a call with False leaves them unchanged.
        If Not disposing Then Return
        '***** リソース開放 *****
        pForm = Nothing
        pPrint = False
        pTitle = Nothing
        pExplanation = Nothing
        pSearchNo = Nothing

    End Sub
#End Region
    '*************************************************************************************
    ' 変数定義
    '*************************************************************************************
#Region "変数定義"
    '***** 定数 *****
    Protected Const CST_LOG_PRODUCT As String = "診療情報管理"                          '製品名称
    Private Const CST_LOG_CLASS As String = "検索条件印刷"                      'クラス名称
    '***** 変数定義 *****
    Private pForm As frmBase = Nothing                          '呼出し元フォーム
    Private pPrint As Boolean = False                           '印刷：True　プレビュー：False    

    Private pTitle As String = Nothing                                  '検索日付範囲・タイトル
    Private pExplanation As String = Nothing                            '検索日付範囲・説明
    ''' <summary>
    ''' setWorkData converts each element to String, and the element order sets the serial numbers
    ''' of the work rows.
    ''' </summary>
    Private pSearchNo As Array                                          '選択　検索№の配列


#End Region
    '*************************************************************************************
    ' コンストラクタ
    '*************************************************************************************
#Region "Public Sub New()"
    ''' <summary>
    ''' Only stores the arguments; nothing is read or written until exeReport is called, and
    ''' pSearchNo keeps the same array reference as the caller.
    ''' </summary>
    Public Sub New(ByVal pForm As frmBase, ByVal pPrint As Boolean, ByVal pTitle As String, ByVal pExplanation As String, ByVal pSearchNo As Array)

        '*** 初期処理 ***
        Me.pForm = pForm
        Me.pPrint = pPrint

        Me.pTitle = pTitle
        Me.pExplanation = pExplanation
        Me.pSearchNo = pSearchNo

    End Sub
#End Region
#Region "印刷処理"
    Public Function exeReport() As Boolean

        Call clsSysMst.logEx(clsSysMst.logLevel.NRM, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "exeReport", CST_LOG_PRODUCT, CST_LOG_CLASS, "印刷・プレビュー処理 START")

        Dim ClsXtmAccess As clsXTM_PRINTSETTING_ACCESS = Nothing
        Dim Com As clsCom = Nothing
        Dim Result As datXTM_PRINTSETTING_ACCESS_OneRec = Nothing
        Dim PrintFilePath As String = Nothing

        Try
            '印刷マスタよりXMLファイル名・帳票サイズ名・部数を取得する
            ClsXtmAccess = New clsXTM_PRINTSETTING_ACCESS
            Com = New clsCom
            ' The settings row is keyed by the calling form's Name and this class's name. If no
            ' row is found, nothing is deleted, written or printed, and False is returned.
            Result = ClsXtmAccess.getAccessSettingOneRec(pForm.Name, Me.GetType.Name)
            If Result Is Nothing Then Return False
            'XMLファイルパスを作成する()
            PrintFilePath = Com.setReportPath(Result.FILE_NM)
            '汎用印刷Ｂを呼ぶ

            '***** 印刷・プレビュー処理 *****
            Using ClsRpt As New clsReportFunc(pForm, PrintFilePath, Result.REPORT_NM, pPrint)

                '呼出し元フォームにデータベース接続がある場合、使用できるクラス
                '使用しない場合、Usingステートメントは必要ありません
                '----------------------------------------------------------------------------
                'ユーザーデータベース使用の場合、第2引数にTrueを
                '使用しない場合、第2引数を省略してください。
                'ハードコーディングはしないでください。
                Using db As New clsDB(clsSysMst.ctlConfigData, False)

                    ' The old header for this report ID and this host's old work rows are removed
                    ' before the new header and work rows are inserted, so rows from an earlier
                    ' run do not remain beside the new ones.
                    ClsRpt.exeHeaderDel(db, Me.GetType.Name, True)
                    ClsRpt.exeWorkDel(db, getDelSql, "@HOST_NM", True)
                    ClsRpt.exeHeaderIns(db, getHeaderData, True)
                    setWorkData(db)

                End Using

                '***** 印刷・プレビュー部数設定 *****
                If Not ClsRpt.AcPrint(Result.NUMBERPRINTED) Then
                    ' A failed print or preview makes exeReport return False, while the Using
                    ' blocks still release the report and the connection.
                    Return False
                End If

                '***** 帳票を閉じる動作は汎用印刷Ｂのリソース解放タイミングで *****
                '解放される為、このルーチンにて明示する必要はありません

            End Using

            ' True means a settings row was found, the work data was written and the report was
            ' output.
            Return True

        Catch ex As Exception
            '例外処理はスローしてください。
            'スローされた例外はMS010F020の6010で捕捉されます。        
            Throw
        Finally
            ClsXtmAccess = Nothing
            Result = Nothing
            Com = Nothing
        End Try

    End Function
    '*************************************************************************************
    ' テーブル削除処理
    '*************************************************************************************
#Region "テーブル削除処理"
    Protected Function getDelSql() As String
        ' The @HOST_NM parameter is named by exeWorkDel's third argument and filled in there, so
        ' rows written by other hosts stay in the work table.
        Return "DELETE FROM MTW_SEARCH_CND_WORK WHERE HOST_NM=@HOST_NM"
    End Function
#End Region
    '*************************************************************************************
    ' ヘッダ情報編集処理
    '*************************************************************************************
#Region "ヘッダ情報編集処理"
    Protected Function getHeaderData() As datHeader


        '***** ヘッダ情報を設定する *****
        Call clsSysMst.logEx(clsSysMst.logLevel.NRM, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "getHeaderData", CST_LOG_PRODUCT, CST_LOG_CLASS, "ヘッダ情報編集 START")
        Dim ClsHeader As datHeader


        Try
            ClsHeader = New datHeader
            With ClsHeader
                ' PRT_ID uses the same class name that exeHeaderDel is given, so the next run
                ' deletes the header inserted here.
                .PRT_ID = Me.GetType.Name
                .TITLE_NM = pTitle
                .STR1 = pExplanation
            End With

            Return ClsHeader

        Catch ex As Exception
            '例外処理はスローしてください。
            'スローされた例外はMS010F020の6010で捕捉されます。
            Throw
        Finally
            ' Clearing the local here does not affect the object already returned to the caller.
            ClsHeader = Nothing
        End Try

    End Function
#End Region

    '*************************************************************************************
    ' ワークの設定
    '*************************************************************************************
#Region "ワークの設定"
    Protected Function setWorkData(ByVal db As clsDB) As Boolean

        Dim intCnt As Integer

        Call clsSysMst.logEx(clsSysMst.logLevel.NRM, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "setWorkData", CST_LOG_PRODUCT, CST_LOG_CLASS, "ワークデータ作成 START")

        Dim strSearchNo As String

        Try
            With db
                'ワークテーブルへのインサート
                Call setSql(db, ENUM_SQLTYPE.INS)
                ' setSql sets the SQL and fixed parameters once, before the loop; each pass only
                ' changes @SERIAL_NO and @SEARCH_NO and executes again. For three search numbers,
                ' intCnt goes 1, 2, 3, so the rows get serials 1 to 3 in array order. An empty
                ' array inserts nothing and still returns True.
                For Each Item As Object In pSearchNo               '選択された検索№ごとに1行設定する
                    ' If an element cannot be converted to String, CType throws, and the exception
                    ' is rethrown to exeReport's caller.
                    strSearchNo = CType(Item, String)
                    intCnt = intCnt + 1
                    .setVal("@SERIAL_NO", intCnt)
                    .setVal("@SEARCH_NO", strSearchNo)
                    .execNonQuery()
                Next

            End With
            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region
    '*************************************************************************************
    ' SQL設定処理
    '*************************************************************************************
#Region "SQL設定処理"
    ''' <summary>
    ''' INS takes the default value 0. setSql handles only INS, and any other value leaves the
    ''' command unchanged.
    ''' </summary>
    Protected Enum ENUM_SQLTYPE As Byte
        INS                                     'INSERT
        DEL = 2                                 'DELETE
    End Enum

    Protected Overridable Sub setSql(ByVal db As clsDB, ByRef type As ENUM_SQLTYPE)

        Call clsSysMst.logEx(clsSysMst.logLevel.NRM, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "setSql", CST_LOG_PRODUCT, CST_LOG_CLASS, "SQL文/パラメータ設定 START")

        Try
            With db

                Select Case type
                    Case ENUM_SQLTYPE.INS
                        ' Only the INSERT statement and its per-row parameters are prepared here;
                        ' setWorkData supplies their values for each row.
                        .setSQL("INSERT INTO MTW_SEARCH_CND_WORK ( HOST_NM,SERIAL_NO,SEARCH_NO,LASTUPDUSER_CD,LASTUPD_DT) VALUES ( @HOST_NM,@SERIAL_NO,@SEARCH_NO,@LASTUPDUSER_CD,@LASTUPD_DT)", False)
                        .setParam("@SERIAL_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setParam("@SEARCH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                    Case Else
                        Exit Sub
                End Select
                ' Host, login user and update time are set once per setSql call, so every row
                ' inserted in one setWorkData loop shares the same host, user and timestamp.
                .setParam("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@HOST_NM", clsConst.CST_HOST_NM)
                .setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
                .setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                .setVal("@LASTUPD_DT", Date.Now)

            End With

        Catch ex As Exception
            Throw
        End Try

    End Sub
#End Region

#End Region

End Class
